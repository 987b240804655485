' Draws the lower outline of front and back body pattern pieces on gActiveCAD: the curve from the
' side seam down to the inseam corner, the centre front or centre back line, and the horizontal
' crotch line. All of it uses one frame: the waist is Y = 0, the crotch is Y = -Crotch, front
' centre is X = 0 and back centre is X = -gdBodyWidth. Each Sub picks a curve shape by
' udtStyle.LeotardLegStyle and stores the drawn leg length in gdFLegLength or gdBLegLength; style
' 6 also fills gdFWaistLength or gdBWaistLength. The three front/back pairs serve plain pieces,
' maillot pieces with extra styles 5 and 6 and closure or garment-type variants, and princess
' pieces that a vertical line through BustPt splits into a centre panel and a side panel on
' separate layers. The maillot and princess Subs run a shape Select and then a seam Select, all
' sharing module-level scratch points, and in the maillot Subs style 5 reads MidHip as set by the
' first Select.
Imports System.Data.SqlClient

Imports CADEngineCameo.NET
Imports AltaTia.modMarkings
Imports AltaTia.modStructures
Imports AltaTia.modRulers
Imports AltaTia.modGlobals
Imports AltaTia.gShowLines
Imports AltaTia.fGarmentSpecifications
Imports AltaTia.modCalculations
Imports AltaTia.modWorksheets
Imports AltaTia.fsplitCDFile
Imports AltaTia.modLayerConstants
Imports AltaTia.modFunctionCalls
Imports AltaTia.fBlockPrint
Imports AltaTia.modStringConstants

Module modLeotardLegStyles
    ''' <summary>
    ''' Receives the return value of every gActiveCAD.Last call in the module; each call overwrites
    ''' it.
    ''' </summary>
    Dim bReturnVal As Boolean = False

    ''' <summary>
    ''' Centre front and centre back waist and crotch corners, written only by FrontLegCut and
    ''' BackLegCut just before they draw the centre line.
    ''' </summary>
    Dim CfWaistPt As Point2d
    Dim CfCrotchPt As Point2d
    Dim CbWaistPt As Point2d
    Dim CbCrotchPt As Point2d
    Dim lReturnVal As Long
    ''' <summary>
    ''' Int1 takes the point where the vertical line through BustPt meets the leg curve in the
    ''' princess Subs; Int2 is the second output slot of FindArcInt.
    ''' </summary>
    Dim Int1 As Point2d
    Dim Int2 As Point2d
    ''' <summary>
    ''' Inseam and Ss are the inner and outer ends of the style 5 leg curve, rebuilt on each style 5
    ''' call.
    ''' </summary>
    Dim Inseam As Point2d
    Dim Ss As Point2d
    ''' <summary>
    ''' Every Sub that declares a parameter of the same name hides these fields, so FHip is read
    ''' from the field only in MaillotBackLegCut style 5.
    ''' </summary>
    Dim FHip As Double
    Dim BHip As Double
    Dim FCrotchExt As Double
    Dim BCrotchExt As Double
    Dim BGrain As Double
    ''' <summary>
    ''' Style 5 construction points: CrotchInt comes from FindInt, and MidHip and MidCrotch are
    ''' midpoints taken towards it; MidHip keeps its value between the two Select blocks of a call.
    ''' </summary>
    Dim CrotchInt As Point2d
    Dim MidHip As Point2d
    Dim MidCrotch As Point2d
    ''' <summary>
    ''' Scratch points reused by every case and every Sub; each case sets the coordinates it needs
    ''' before a call, so a value read here is whatever the last assignment left.
    ''' </summary>
    Dim dpP0 As Point2d
    Dim dpP1 As Point2d
    Dim dpP2 As Point2d

    ''' <summary>
    ''' CrotchPt is used by MaillotBackLegCut style 5 (BackPrincessLegCut hides it with a local),
    ''' LegLength holds arc lengths that are halved, quartered or summed, and P0, P1, P3 hold points
    ''' found on reference curves.
    ''' </summary>
    Dim CrotchPt As Point2d
    Dim LegLength As Double
    Dim P0 As Point2d
    Dim P1 As Point2d
    Dim P3 As Point2d

    ''' <summary>
    ''' Second arc length, summed with LegLength into gdBLegLength in the back Subs.
    ''' </summary>
    Dim TempLegLength As Double

    ''' <summary>
    ''' Draws the front maillot leg opening and seams in two steps, first the side-to-inseam curve
    ''' chosen by LeotardLegStyle, then the centre front and crotch lines, leaving the layer on
    ''' lUFRONT. FWaist is read only by styles 2 and 4 to build a reference curve; BWaistPt starts
    ''' every upper arc except style 5's second arc.
    ''' </summary>
    Friend Sub MaillotFrontLegCut(ByVal BWaistPt As Point2d, ByVal FWaist As Double, ByVal FHip As Double, ByVal nHipDepth As Double, ByVal FInseam As Double, ByVal Crotch As Double)
        With udtStyle
            Select Case .LeotardLegStyle
                Case 1
                    '/// Fullness Added at Waist
                    dpP1.X = -FHip : dpP1.Y = -(nHipDepth - 0.5)
                    ' Upper arc runs from BWaistPt to (-FHip, -(nHipDepth - 0.125)), with its
                    ' middle point 0.375 higher on the same X; the lower arc then continues from
                    ' that end to (-FInseam, -Crotch), and only the lower arc is counted in
                    ' gdFLegLength.
                    dpP2.X = -FHip : dpP2.Y = -(nHipDepth - 0.125)
                    AddArcBP(BWaistPt, dpP1, dpP2)

                    dpP0.X = -FHip : dpP0.Y = -(nHipDepth - 0.125)
                    dpP1.X = -FInseam : dpP1.Y = -Crotch + 0.25
                    dpP2.X = -FInseam : dpP2.Y = -Crotch
                    AddArcBP(dpP0, dpP1, dpP2)
                    gdFLegLength = LENGTHOFARC(dpP0, dpP1, dpP2)
                Case 2
                    '/// Fullness removed at Hip
                    dpP0.X = -FWaist : dpP0.Y = 0
                    dpP1.X = -FHip : dpP1.Y = -(nHipDepth - 0.5)
                    dpP2.X = -FHip : dpP2.Y = -(nHipDepth - 0.125)
                    ' The reference curve from (-FWaist, 0) through the hip is measured but not
                    ' drawn; a length of 8 puts P0 at 4 and P1 at 3.75 along it, so the drawn
                    ' waist arc ends halfway down and bends through a point 0.25 before its end.
                    LegLength = LENGTHOFARC(dpP0, dpP1, dpP2)
                    LocatePtArc(dpP0, dpP1, dpP2, LegLength / 2, P0)
                    LocatePtArc(dpP0, dpP1, dpP2, LegLength / 2 - 0.25, P1)
                    AddArcBP(BWaistPt, P1, P0)

                    dpP1.X = -FInseam : dpP1.Y = -Crotch + 0.25
                    dpP2.X = -FInseam : dpP2.Y = -Crotch
                    ' P0 becomes the start of the lower arc, so the two drawn pieces join exactly
                    ' at the located point.
                    AddArcBP(P0, dpP1, dpP2)
                    gdFLegLength = LENGTHOFARC(P0, dpP1, dpP2)
                Case 3
                    '/// Fullness Reduced Equally along the Side Seam and Center Front
                    dpP1.X = -FHip : dpP1.Y = -(nHipDepth - 0.5)
                    dpP2.X = -FHip : dpP2.Y = -(nHipDepth - 0.125)
                    ' Same as style 2 but at a quarter of the curve from BWaistPt: a length of 8
                    ' gives P0 at 2 and P1 at 1.75, so most of the length is carried by the lower
                    ' arc.
                    LegLength = LENGTHOFARC(BWaistPt, dpP1, dpP2)
                    LocatePtArc(BWaistPt, dpP1, dpP2, LegLength / 4, P0)
                    LocatePtArc(BWaistPt, dpP1, dpP2, LegLength / 4 - 0.25, P1)
                    AddArcBP(BWaistPt, P1, P0)

                    dpP1.X = -FInseam : dpP1.Y = -(Crotch - 0.25)
                    dpP2.X = -FInseam : dpP2.Y = -Crotch
                    AddArcBP(P0, dpP1, dpP2)
                    gdFLegLength = LENGTHOFARC(P0, dpP1, dpP2)
                Case 4
                    '/// Fullness removed at Crotch
                    dpP0.X = -FWaist : dpP0.Y = 0
                    dpP1.X = -FHip : dpP1.Y = -(nHipDepth - 0.5)
                    dpP2.X = -FHip : dpP2.Y = -(nHipDepth - 0.125)
                    ' P0 and P1 are found from dpP2 along the line through dpP1 at distances 0.25
                    ' apart; with gdCrotchDepth 10 and udtSetting.HipDepth 8 the distances passed
                    ' are -2 and -1.75.
                    Locate(dpP2, dpP1, -(gdCrotchDepth - udtSetting.HipDepth), P0)
                    Locate(dpP2, dpP1, -(gdCrotchDepth - udtSetting.HipDepth - 0.25), P1)
                    AddArcBP(BWaistPt, P1, P0)

                    dpP1.X = P0.X + 0.25 : dpP1.Y = P0.Y - 0.05

                    dpP1.X = -FInseam : dpP1.Y = -Crotch + 0.25
                    dpP2.X = -FInseam : dpP2.Y = -Crotch
                    ' Lower arc from P0 to the inseam corner; its middle point is 0.25 above the
                    ' corner on the same X, giving a vertical finish at the crotch line.
                    AddArcBP(P0, dpP1, dpP2)
                    gdFLegLength = LENGTHOFARC(P0, dpP1, dpP2)
                Case 5
                    '/// Plung Leg
                    FCrotchExt = FHip * gdFCrotch - 0.5
                    ' With FCrotchExt 1.75 the inseam end sits at X = 1.75 - 1.5 = 0.25, to the
                    ' positive side of centre front, and 3 below the crotch line.
                    Inseam.X = -(0 - (FCrotchExt - 1.5)) : Inseam.Y = -(Crotch + 3)
                    ' Ss is the outer end of the leg curve, 0.5 in from the hip width on the
                    ' crotch line.
                    Ss.X = -(FHip - 0.5) : Ss.Y = -Crotch
                    dpP1.X = -FHip : dpP1.Y = -(nHipDepth - 0.25)
                    dpP2.X = -FHip : dpP2.Y = -nHipDepth
                    ' Side seam is drawn as an arc to full hip depth and then a straight line down
                    ' to Ss.
                    AddArcBP(BWaistPt, dpP1, dpP2)

                    dpP0.X = -FHip : dpP0.Y = -nHipDepth
                    dpP1.X = Ss.X : dpP1.Y = Ss.Y
                    AddLineBP(dpP0, dpP1)

                    dpP1.X = FCrotchExt : dpP1.Y = -Crotch
                    ' Straight edge from the inseam end up to the crotch extension point
                    ' (FCrotchExt, -Crotch).
                    AddLineBP(Inseam, dpP1)

                    dpP1.X = Ss.X + 0.25 : dpP1.Y = Ss.Y
                    ' Leg curve from Ss to Inseam bends through a point 0.25 inward of Ss; its
                    ' length alone becomes gdFLegLength.
                    AddArcBP(Ss, dpP1, Inseam)
                    gdFLegLength = LENGTHOFARC(Ss, dpP1, Inseam)

                    dpP0.X = 0 : dpP0.Y = 0
                    dpP1.X = 0 : dpP1.Y = -(Crotch + FCrotchExt)
                    dpP2.X = FCrotchExt : dpP2.Y = -Crotch
                    P0.X = FCrotchExt - 0.25 : P0.Y = -Crotch
                    ' Finds CrotchInt from the centre front line (0,0)–(0, -(Crotch + FCrotchExt))
                    ' and a second line through the extension point and a point 0.25 inward on the
                    ' crotch line; MidHip and MidCrotch are midpoints between CrotchInt and each
                    ' line's far end.
                    FindInt(dpP0, dpP1, dpP2, P0, CrotchInt)
                    LocateMid(dpP1, CrotchInt, MidHip)
                    LocateMid(dpP2, CrotchInt, MidCrotch)

                    ' MidHip is raised 3 before use, and the second Select draws the centre front
                    ' line down to this raised point.
                    MidHip.Y = MidHip.Y + 3
                    dpP0.X = FCrotchExt : dpP0.Y = -Crotch

                    dpP1.X = MidHip.X : dpP1.Y = MidHip.Y - 0.25
                    ' Arc from the raised MidHip to the extension point, bending through a point
                    ' 0.25 below MidHip.
                    AddArcBP(MidHip, dpP1, dpP0)

                Case 6
                    '/// Underlinings
                    gActiveCAD.SetLayer(-1, lUFRONT)
                    gActiveCAD.SetColor(-1, colUFRONT)

                    dpP1.X = BWaistPt.X + 0.25 : dpP1.Y = BWaistPt.Y
                    ' Both arcs meet at (-FHip/2, -Crotch/5); with Crotch 15 and FHip 9 that is
                    ' (-4.5, -3), while the centre-front arc starts at (0, -5).
                    dpP2.X = -(FHip / 2) : dpP2.Y = -(Crotch / 5)
                    AddArcBP(BWaistPt, dpP1, dpP2)
                    LegLength = LENGTHOFARC(BWaistPt, dpP1, dpP2)

                    dpP0.X = 0 : dpP0.Y = -(Crotch / 3)
                    dpP1.X = -0.25 : dpP1.Y = -(Crotch / 3)
                    dpP2.X = -(FHip / 2) : dpP2.Y = -(Crotch / 5)
                    AddArcBP(dpP0, dpP1, dpP2)
                    ' gdFWaistLength is the combined length of the two lUFRONT arcs, measured
                    ' before the lLSFRONT copies are drawn.
                    gdFWaistLength = LegLength + LENGTHOFARC(dpP0, dpP1, dpP2)

                    gActiveCAD.SetLayer(-1, lLSFRONT)
                    gActiveCAD.SetColor(-1, colLSFRONT)
                    dpP1.X = BWaistPt.X + 0.25 : dpP1.Y = BWaistPt.Y
                    dpP2.X = -(FHip / 2) : dpP2.Y = -(Crotch / 5)
                    AddArcBP(BWaistPt, dpP1, dpP2)

                    dpP0.X = 0 : dpP0.Y = -(Crotch / 3)
                    dpP1.X = -0.25 : dpP1.Y = -(Crotch / 3)
                    dpP2.X = -(FHip / 2) : dpP2.Y = -(Crotch / 5)
                    AddArcBP(dpP0, dpP1, dpP2)

                    dpP1.X = -FHip : dpP1.Y = -(nHipDepth - 0.5)
                    dpP2.X = -FHip : dpP2.Y = -(nHipDepth - 0.125)
                    AddArcBP(BWaistPt, dpP1, dpP2)

                    dpP0.X = -FHip : dpP0.Y = -(nHipDepth - 0.125)
                    dpP1.X = -FInseam : dpP1.Y = -Crotch + 0.25
                    dpP2.X = -FInseam : dpP2.Y = -Crotch
                    AddArcBP(dpP0, dpP1, dpP2)
                    ' The leg length comes only from the lLSFRONT hip-to-inseam arc, as in style
                    ' 1.
                    gdFLegLength = LENGTHOFARC(dpP0, dpP1, dpP2)

            End Select
            '/// Leg Seams

            Select Case .LeotardLegStyle
                ' Style 6 splits the centre front at -Crotch/3: the part above goes on lUFRONT,
                ' the part below on lLSFRONT, matching the layers of the first Select.
                Case 6
                    gActiveCAD.SetLayer(-1, lUFRONT)
                    gActiveCAD.SetColor(-1, colUFRONT)
                    ' UClosure 3 gets a plain line; any other value uses DrawCF and tags the new
                    ' entity through SetMirrorLineXData.
                    Select Case .UClosure
                        Case 3
                            dpP0.X = 0 : dpP0.Y = 0
                            dpP1.X = 0 : dpP1.Y = -(Crotch / 3)
                            AddLineBP(dpP0, dpP1)
                        Case Else
                            dpP0.X = 0 : dpP0.Y = 0
                            ' The upper centre front runs past the split point by SeamAll; with
                            ' Crotch 15 and SeamAll 0.5 it ends at -5.5.
                            dpP1.X = 0 : dpP1.Y = -(Crotch / 3 + udtSetting.SeamAll)
                            DrawCF(dpP0, dpP1)
                            ' gActiveCAD.Last is called right after DrawCF and its glEhandle0
                            ' output goes straight to SetMirrorLineXData; keep the three calls
                            ' together so the tag lands on the centre front entity.
                            bReturnVal = gActiveCAD.Last(glEhandle0)
                            Call SetMirrorLineXData(glEhandle0)
                    End Select
                    gActiveCAD.SetLayer(-1, lLSFRONT)
                    gActiveCAD.SetColor(-1, colLSFRONT)
                    Select Case .UClosure
                        Case 3
                            dpP0.X = 0 : dpP0.Y = -(Crotch / 3)
                            dpP1.X = 0 : dpP1.Y = -(Crotch)
                            AddLineBP(dpP0, dpP1)
                        Case Else
                            ' With Crotch 15 and SeamAll 0.5 the lower centre front runs from -4.5
                            ' to -15.5, so it reaches SeamAll past both the split point and the
                            ' crotch line.
                            dpP0.X = 0 : dpP0.Y = -(Crotch / 3 - udtSetting.SeamAll)
                            dpP1.X = 0 : dpP1.Y = -(Crotch + udtSetting.SeamAll)
                            DrawCF(dpP0, dpP1)
                    End Select
                    dpP0.X = 0 : dpP0.Y = -Crotch
                    dpP1.X = -FInseam : dpP1.Y = -Crotch
                    AddLineBP(dpP0, dpP1)
                    ' AddSeams runs only when SeamAll is positive, and only on the lLSFRONT layer;
                    ' the lUFRONT pieces get no call here.
                    If (udtSetting.SeamAll > 0) Then Call AddSeams(lLSFRONT, colLSFRONT, True)

                    dpP0.X = 0 : dpP0.Y = -5
                    ' SeparatePieces is given the lLSFRONT layer and the point (0, -5).
                    Call SeparatePieces(lLSFRONT, dpP0)
                Case 5
                    Select Case giGarmentType
                        Case 12
                            Select Case udtStyleText.UStyle
                                Case "Cut Out"
                                    dpP0.X = 0 : dpP0.Y = -2
                                    AddLineBP(dpP0, MidHip)
                                Case Else
                                    dpP0.X = 0 : dpP0.Y = 0
                                    AddLineBP(dpP0, MidHip)
                            End Select
                        Case Else
                            dpP0.X = 0 : dpP0.Y = 0
                            AddLineBP(dpP0, MidHip)
                    End Select
                Case Else
                    ' Styles 1–4, and any other value, draw a full-height centre front; garment
                    ' type 12 decides by UStyle, all other types by UClosure.
                    Select Case giGarmentType
                        Case 12
                            Select Case udtStyleText.UStyle
                                ' "Plunge" uses a plain line with no mirror tag; every other
                                ' UStyle on type 12 gets DrawCF plus the mirror tag.
                                Case "Plunge"
                                    dpP0.X = 0 : dpP0.Y = 0
                                    dpP1.X = 0 : dpP1.Y = -(Crotch)
                                    AddLineBP(dpP0, dpP1)
                                Case Else
                                    dpP0.X = 0 : dpP0.Y = 0
                                    dpP1.X = 0 : dpP1.Y = -(Crotch)
                                    DrawCF(dpP0, dpP1)
                                    bReturnVal = gActiveCAD.Last(glEhandle0)
                                    Call SetMirrorLineXData(glEhandle0)
                            End Select
                        Case Else
                            Select Case .UClosure
                                Case 3
                                    dpP0.X = 0 : dpP0.Y = 0
                                    dpP1.X = 0 : dpP1.Y = -(Crotch)
                                    AddLineBP(dpP0, dpP1)
                                Case Else
                                    dpP0.X = 0 : dpP0.Y = 0
                                    dpP1.X = 0 : dpP1.Y = -(Crotch)
                                    DrawCF(dpP0, dpP1)
                                    bReturnVal = gActiveCAD.Last(glEhandle0)
                                    Call SetMirrorLineXData(glEhandle0)
                            End Select
                    End Select

                    ' Crotch line from centre front to the inseam corner, where every style 1–4
                    ' leg curve ends.
                    dpP0.X = 0 : dpP0.Y = -Crotch
                    dpP1.X = -FInseam : dpP1.Y = -Crotch
                    AddLineBP(dpP0, dpP1)
                    ' An open closure adds a DrawCF extension of SeamAll below the crotch line,
                    ' only when SeamAll is positive.
                    If (.UClosure = Closure.Open) Then
                        If (udtSetting.SeamAll > 0) Then
                            dpP0.X = 0 : dpP0.Y = -Crotch
                            dpP1.X = 0 : dpP1.Y = -Crotch - udtSetting.SeamAll
                            DrawCF(dpP0, dpP1)
                        End If
                    End If

            End Select
        End With
        '/// Reset Layer
        gActiveCAD.SetLayer(-1, lUFRONT)
        ' Drawing always ends on lUFRONT, whatever layer style 6 left active.
        gActiveCAD.SetColor(-1, colUFRONT)
    End Sub
    ''' <summary>
    ''' Back counterpart of MaillotFrontLegCut, with side points measured inward from the centre
    ''' back at X = -gdBodyWidth, so X = -(gdBodyWidth - BHip) is BHip in from centre back. Style 6
    ''' also builds extra pieces through CircleSkirt and SeparatePieces. The centre back line starts
    ''' 1 in from the back edge except for garment type 1 (offset 0) and type 14 (no offset).
    ''' </summary>
    Friend Sub MaillotBackLegCut(ByVal BWaistPt As Point2d, ByVal BWaist As Double, ByVal BHip As Double, ByVal nHipDepth As Double, ByVal BInseam As Double, ByVal Crotch As Double)
        With udtStyle
            Dim AddCenterBack As Double = 1
            If (giGarmentType = 1) Then AddCenterBack = 0
            Select Case .LeotardLegStyle
                Case 1
                    '/// Fullness Added at Waist
                    dpP1.X = -(gdBodyWidth - BHip) : dpP1.Y = -(nHipDepth - 0.5)
                    dpP2.X = -(gdBodyWidth - BHip) : dpP2.Y = -(nHipDepth - 0.125)
                    AddArcBP(BWaistPt, dpP1, dpP2)

                    dpP0.X = -(gdBodyWidth - BHip) : dpP0.Y = -(nHipDepth - 0.125)
                    ' The lower curve is drawn as two arcs stepping 2 and 2.75 towards the inseam;
                    ' with nHipDepth 8 the joint sits at Y = -10.75.
                    dpP1.X = -(gdBodyWidth - (BHip - 2)) : dpP1.Y = -(nHipDepth + 2)
                    dpP2.X = -(gdBodyWidth - (BHip - 2.75)) : dpP2.Y = -(nHipDepth + 2.75)
                    AddArcBP(dpP0, dpP1, dpP2)
                    LegLength = LENGTHOFARC(dpP0, dpP1, dpP2)

                    dpP0.X = -(gdBodyWidth - (BHip - 2.75)) : dpP0.Y = -(nHipDepth + 2.75)
                    dpP1.X = -(gdBodyWidth - BInseam - 0.25) : dpP1.Y = -(Crotch - 0.5)
                    dpP2.X = -(gdBodyWidth - BInseam) : dpP2.Y = -(Crotch - 0.25)
                    AddArcBP(dpP0, dpP1, dpP2)
                    TempLegLength = LENGTHOFARC(dpP0, dpP1, dpP2)

                    ' The short vertical from -Crotch to -(Crotch - 0.25) closes the gap left by
                    ' the second arc ending 0.25 above the crotch line; its 0.25 is the constant
                    ' added at 305.
                    dpP0.X = -(gdBodyWidth - BInseam) : dpP0.Y = -Crotch
                    dpP1.X = -(gdBodyWidth - BInseam) : dpP1.Y = -(Crotch - 0.25)
                    AddLineBP(dpP0, dpP1)

                    gdBLegLength = LegLength + TempLegLength + 0.25
                Case 2
                    '/// Fullness Removed at Hip
                    dpP0.X = -(gdBodyWidth - BWaist) : dpP0.Y = 0
                    dpP1.X = -(gdBodyWidth - BHip) : dpP1.Y = -(nHipDepth - 0.5)
                    dpP2.X = -(gdBodyWidth - BHip) : dpP2.Y = -(nHipDepth - 0.125)
                    LegLength = LENGTHOFARC(dpP0, dpP1, dpP2)
                    ' Reference curve from the back waist side point; P0 and P1 land at half its
                    ' length and 0.25 before that, as in the front style 2.
                    LocatePtArc(dpP0, dpP1, dpP2, LegLength / 2, P0)
                    LocatePtArc(dpP0, dpP1, dpP2, LegLength / 2 - 0.25, P1)
                    AddArcBP(BWaistPt, P1, P0)

                    dpP0.X = -(gdBodyWidth - BInseam) : dpP0.Y = -Crotch
                    ' P1 is overwritten with the midpoint of the inseam corner and P0, so from
                    ' here on it marks where the two lower arcs join.
                    LocateMid(dpP0, P0, P1)
                    ' The bend point sits 0.25 outward (more negative X) and 0.25 below P0.
                    dpP1.X = P0.X - 0.25 : dpP1.Y = P0.Y - 0.25
                    AddArcBP(P1, dpP1, P0)
                    TempLegLength = LENGTHOFARC(P1, dpP1, P0)

                    ' Second arc from the midpoint to the inseam corner, bending through a point
                    ' 0.125 further out and 0.25 above the corner.
                    dpP1.X = -(gdBodyWidth - (BInseam + 0.125)) : dpP1.Y = -(Crotch - 0.25)
                    dpP2.X = -(gdBodyWidth - BInseam) : dpP2.Y = -Crotch
                    AddArcBP(P1, dpP1, dpP2)
                    LegLength = LENGTHOFARC(P1, dpP1, dpP2)
                    ' gdBLegLength is the sum of the two arcs below P0; the waist-to-P0 arc is not
                    ' counted.
                    gdBLegLength = LegLength + TempLegLength

                Case 3
                    '/// Fullness Reduced Equally along the Side Seam and Center Front
                    dpP0.X = -(gdBodyWidth - BWaist) : dpP0.Y = 0
                    dpP1.X = -(gdBodyWidth - BHip) : dpP1.Y = -(nHipDepth - 0.5)
                    dpP2.X = -(gdBodyWidth - BHip) : dpP2.Y = -(nHipDepth - 0.125)
                    ' The reference curve here starts at BWaistPt rather than at dpP0; a length of
                    ' 8 puts P0 at 2 and P1 at 1.75 along it.
                    LegLength = LENGTHOFARC(BWaistPt, dpP1, dpP2)
                    LocatePtArc(BWaistPt, dpP1, dpP2, LegLength / 4, P0)
                    LocatePtArc(BWaistPt, dpP1, dpP2, LegLength / 4 - 0.25, P1)
                    AddArcBP(BWaistPt, P1, P0)

                    dpP0.X = -(gdBodyWidth - BInseam) : dpP0.Y = -Crotch
                    LocateMid(dpP0, P0, P1)
                    dpP1.X = P0.X - 0.25 : dpP1.Y = P0.Y - 0.25
                    AddArcBP(P1, dpP1, P0)
                    TempLegLength = LENGTHOFARC(P1, dpP1, P0)

                    dpP1.X = -(gdBodyWidth - (BInseam + 0.125)) : dpP1.Y = -(Crotch - 0.25)
                    dpP2.X = -(gdBodyWidth - BInseam) : dpP2.Y = -Crotch
                    AddArcBP(P1, dpP1, dpP2)
                    LegLength = LENGTHOFARC(P1, dpP1, dpP2)
                    gdBLegLength = LegLength + TempLegLength

                Case 4
                    '/// Fullness removed at Crotch
                    dpP0.X = -(gdBodyWidth - BWaist) : dpP0.Y = 0
                    dpP1.X = -(gdBodyWidth - BHip) : dpP1.Y = -(nHipDepth - 0.5)
                    dpP2.X = -(gdBodyWidth - BHip) : dpP2.Y = -(nHipDepth - 0.125)
                    ' P0 and P1 are found as in the front style 4, at distances differing by 0.25
                    ' along the line from dpP2 through dpP1.
                    Locate(dpP2, dpP1, -(gdCrotchDepth - udtSetting.HipDepth), P0)
                    Locate(dpP2, dpP1, -(gdCrotchDepth - udtSetting.HipDepth - 0.25), P1)
                    AddArcBP(BWaistPt, P1, P0)

                    dpP0.X = -(gdBodyWidth - BInseam) : dpP0.Y = -Crotch
                    LocateMid(dpP0, P0, P1)
                    dpP1.X = P0.X - 0.25 : dpP1.Y = P0.Y - 0.25
                    AddArcBP(P1, dpP1, P0)
                    TempLegLength = LENGTHOFARC(P1, dpP1, P0)

                    dpP1.X = -(gdBodyWidth - (BInseam + 0.25)) : dpP1.Y = -(Crotch - 0.25)
                    dpP2.X = -(gdBodyWidth - BInseam) : dpP2.Y = -Crotch
                    AddArcBP(P1, dpP1, dpP2)
                    LegLength = LENGTHOFARC(P1, dpP1, dpP2)
                    gdBLegLength = LegLength + TempLegLength

                Case 5
                    ' FHip here is the module field, since this Sub has no FHip parameter;
                    ' BCrotchExt uses the BHip parameter and gdBCrotch.
                    FCrotchExt = FHip * gdFCrotch - 0.5
                    BCrotchExt = BHip * gdBCrotch
                    BGrain = (FHip + FHip * gdFCrotch) / 2
                    ' With gdBodyWidth 20 and BCrotchExt 3 the inseam end is at X = -(20 + 1.5) =
                    ' -21.5, beyond centre back, and 3 below the crotch line.
                    Inseam.X = -(gdBodyWidth + (BCrotchExt - 1.5)) : Inseam.Y = -(Crotch + 3)
                    ' Ss is 0.5 closer to centre back than the hip width, on the crotch line.
                    Ss.X = -(gdBodyWidth - BHip + 0.5) : Ss.Y = -Crotch
                    dpP1.X = -(gdBodyWidth - BHip) : dpP1.Y = -(nHipDepth - 0.25)
                    dpP2.X = -(gdBodyWidth - BHip) : dpP2.Y = -nHipDepth
                    AddArcBP(BWaistPt, dpP1, dpP2)

                    dpP0.X = -(gdBodyWidth - BHip) : dpP0.Y = -nHipDepth
                    AddLineBP(dpP0, Ss)

                    ' CrotchPt is the back crotch extension tip, BCrotchExt beyond centre back on
                    ' the crotch line.
                    CrotchPt.X = -(gdBodyWidth + BCrotchExt) : CrotchPt.Y = -Crotch
                    AddLineBP(CrotchPt, Inseam)

                    dpP1.X = Ss.X - 0.5 : dpP1.Y = Ss.Y
                    AddArcBP(Inseam, dpP1, Ss)
                    ' Leg curve from Inseam to Ss bends through a point 0.5 beyond Ss towards
                    ' centre back; its length alone becomes gdBLegLength.
                    gdBLegLength = LENGTHOFARC(Inseam, dpP1, Ss)

                    dpP1.X = CrotchPt.X + 0.25 : dpP1.Y = CrotchPt.Y
                    dpP2.X = -gdBodyWidth : dpP2.Y = -nHipDepth
                    P0.X = -gdBodyWidth : P0.Y = -(nHipDepth - 0.25)
                    ' CrotchInt is found from CrotchPt, a point 0.25 inward of it, the centre-back
                    ' hip point and a point 0.25 above that; MidCrotch and MidHip are midpoints
                    ' towards CrotchInt.
                    FindInt(CrotchPt, dpP1, dpP2, P0, CrotchInt)
                    LocateMid(CrotchPt, CrotchInt, MidCrotch)
                    LocateMid(dpP2, CrotchInt, MidHip)

                    ' MidCrotch is pushed a third of the X gap between CrotchPt and CrotchInt;
                    ' with CrotchPt.X -23 and CrotchInt.X -20 it moves 1 towards more negative X.
                    MidCrotch.X = MidCrotch.X + (CrotchPt.X - CrotchInt.X) / 3
                    P1.X = MidCrotch.X + 0.25 : P1.Y = MidCrotch.Y
                    AddArcBP(MidCrotch, P1, MidHip)
                    ' MidHip is the end of the centre back line drawn in the second Select.
                    AddLineBP(CrotchPt, MidCrotch)
                Case 6
                    '/// Underlinings

                    gActiveCAD.SetLayer(-1, lUBACK)
                    gActiveCAD.SetColor(-1, colUBACK)

                    dpP1.X = BWaistPt.X - 0.25 : dpP1.Y = BWaistPt.Y
                    dpP2.X = -(gdBodyWidth - BHip / 2) : dpP2.Y = -(Crotch / 5)
                    AddArcBP(BWaistPt, dpP1, dpP2)
                    LegLength = LENGTHOFARC(BWaistPt, dpP1, dpP2)

                    dpP0.X = -gdBodyWidth : dpP0.Y = -(Crotch / 3)
                    dpP1.X = -(gdBodyWidth - 0.25) : dpP1.Y = -(Crotch / 3)
                    dpP2.X = -(gdBodyWidth - BHip / 2) : dpP2.Y = -(Crotch / 5)
                    AddArcBP(dpP0, dpP1, dpP2)
                    ' gdBWaistLength sums the two lUBACK arcs, measured before the lUSBACK copies.
                    gdBWaistLength = LegLength + LENGTHOFARC(dpP0, dpP1, dpP2)

                    gActiveCAD.SetLayer(-1, lUSBACK)
                    gActiveCAD.SetColor(-1, colUSBACK)
                    dpP1.X = BWaistPt.X - 0.25 : dpP1.Y = BWaistPt.Y
                    dpP2.X = -(gdBodyWidth - BHip / 2) : dpP2.Y = -(Crotch / 5)
                    AddArcBP(BWaistPt, dpP1, dpP2)

                    dpP0.X = -gdBodyWidth : dpP0.Y = -(Crotch / 3)
                    dpP1.X = -(gdBodyWidth - 0.25) : dpP1.Y = -(Crotch / 3)
                    dpP2.X = -(gdBodyWidth - BHip / 2) : dpP2.Y = -(Crotch / 5)
                    AddArcBP(dpP0, dpP1, dpP2)

                    dpP1.X = -(gdBodyWidth - BHip) : dpP1.Y = -(nHipDepth - 0.5)
                    dpP2.X = -(gdBodyWidth - BHip) : dpP2.Y = -(nHipDepth - 0.125)
                    AddArcBP(BWaistPt, dpP1, dpP2)

                    dpP0.X = -(gdBodyWidth - BHip) : dpP0.Y = -(nHipDepth - 0.125)
                    dpP1.X = -(gdBodyWidth - (BHip - 2)) : dpP1.Y = -(nHipDepth + 2)
                    dpP2.X = -(gdBodyWidth - (BHip - 2.75)) : dpP2.Y = -(nHipDepth + 2.75)
                    AddArcBP(dpP0, dpP1, dpP2)
                    LegLength = LENGTHOFARC(dpP0, dpP1, dpP2)

                    dpP0.X = -(gdBodyWidth - (BHip - 2.75)) : dpP0.Y = -(nHipDepth + 2.75)
                    dpP1.X = -(gdBodyWidth - BInseam - 0.5) : dpP1.Y = -(Crotch - 0.5)
                    dpP2.X = -(gdBodyWidth - BInseam - 0.25) : dpP2.Y = -(Crotch - 0.25)
                    AddArcBP(dpP0, dpP1, dpP2)
                    TempLegLength = LENGTHOFARC(dpP0, dpP1, dpP2)

                    dpP0.X = -(gdBodyWidth - BInseam) : dpP0.Y = -Crotch
                    dpP1.X = -(gdBodyWidth - BInseam - 0.25) : dpP1.Y = -(Crotch - 0.25)
                    AddLineBP(dpP0, dpP1)

                    ' Leg length as in style 1 but with the lower arc ending 0.5 and 0.25 further
                    ' from centre back.
                    gdBLegLength = LegLength + TempLegLength + 0.25
                    '/// Legs
                    gdCFLength = 6
                    CircleSkirt()

                    dpP0.X = 15 : dpP0.Y = -10
                    ' SeparatePieces is given layer 108 and the point (15, -10).
                    Call SeparatePieces(108, dpP0)
            End Select

            ' CenterBackPt is the top of the centre back line: -gdBodyWidth for garment type 14,
            ' otherwise AddCenterBack in from it.
            Dim CenterBackPt As Point2d
            Select Case giGarmentType
                Case 14
                    CenterBackPt.X = -gdBodyWidth : CenterBackPt.Y = 0
                Case Else
                    CenterBackPt.X = -(gdBodyWidth - AddCenterBack) : CenterBackPt.Y = 0
            End Select
            ' Style 6 splits the centre back at -Crotch/3 between lUBACK and lUSBACK, and only the
            ' lUSBACK part gets the crotch line and seams.
            Select Case .LeotardLegStyle
                Case 6
                    gActiveCAD.SetLayer(-1, lUBACK)
                    gActiveCAD.SetColor(-1, colUBACK)
                    dpP1.X = -gdBodyWidth : dpP1.Y = -(Crotch / 3)
                    AddLineBP(CenterBackPt, dpP1)

                    gActiveCAD.SetLayer(-1, lUSBACK)
                    gActiveCAD.SetColor(-1, colUSBACK)
                    dpP0.X = -gdBodyWidth : dpP0.Y = -(Crotch / 3)
                    dpP1.X = -gdBodyWidth : dpP1.Y = -Crotch
                    AddLineBP(dpP0, dpP1)

                    dpP0.X = -gdBodyWidth : dpP0.Y = -Crotch
                    dpP1.X = -(gdBodyWidth - BInseam) : dpP1.Y = -Crotch
                    AddLineBP(dpP0, dpP1)
                    If (udtSetting.SeamAll > 0) Then Call AddSeams(lUSBACK, colUSBACK, True)

                    dpP0.X = -3 : dpP0.Y = -5
                    Call SeparatePieces(lUSBACK, dpP0)
                Case 5
                    ' With an open back, a 1-long segment leaves CenterBackPt towards the back
                    ' crotch corner and an arc bending 0.25 above MidHip carries on to MidHip.
                    If (udtStyle.BClosure = Closure.Open) Then
                        dpP1.X = -gdBodyWidth : dpP1.Y = -Crotch
                        Locate(CenterBackPt, dpP1, 1, P0)
                        AddLineBP(CenterBackPt, P0)

                        dpP1.X = MidHip.X : dpP1.Y = MidHip.Y + 0.25
                        AddArcBP(P0, dpP1, MidHip)
                    Else
                        dpP1.X = -gdBodyWidth : dpP1.Y = -Crotch
                        ' Closed back: one straight line from CenterBackPt to MidHip.
                        AddLineBP(CenterBackPt, MidHip)
                    End If
                Case Else
                    Select Case giGarmentType
                        Case 14
                            ' Garment type 14 with an open back uses DrawCB and reaches SeamAll
                            ' below the crotch line; closed it is a plain line to the crotch
                            ' corner.
                            If (.BClosure = Closure.Open) Then
                                dpP1.X = -gdBodyWidth : dpP1.Y = -(Crotch + udtSetting.SeamAll)
                                DrawCB(CenterBackPt, dpP1)
                            Else
                                dpP1.X = -gdBodyWidth : dpP1.Y = -Crotch
                                AddLineBP(CenterBackPt, dpP1)
                            End If
                        Case Else
                            ' Other types with an open back draw a 1-long slanted segment and then
                            ' an arc ending on centre back at the crotch line, bending through a
                            ' point 0.25 above it.
                            If (.BClosure = Closure.Open) Then
                                dpP1.X = -gdBodyWidth : dpP1.Y = -Crotch
                                Locate(CenterBackPt, dpP1, 1, P0)
                                AddLineBP(CenterBackPt, P0)

                                dpP1.X = -gdBodyWidth : dpP1.Y = -Crotch + 0.25
                                dpP2.X = -gdBodyWidth : dpP2.Y = -Crotch
                                AddArcBP(P0, dpP1, dpP2)
                            Else
                                dpP1.X = -gdBodyWidth : dpP1.Y = -Crotch
                                AddLineBP(CenterBackPt, dpP1)
                            End If
                    End Select

                    ' Crotch line from centre back to the back inseam corner, drawn for styles 1–4
                    ' and any unlisted style.
                    dpP0.X = -gdBodyWidth : dpP0.Y = -Crotch
                    dpP1.X = -(gdBodyWidth - BInseam) : dpP1.Y = -Crotch
                    AddLineBP(dpP0, dpP1)
            End Select
            '/// Reset Layer
            gActiveCAD.SetLayer(-1, lUFRONT)
            ' Layer and colour go back to lUFRONT and colUFRONT, the front layer, even though this
            ' Sub draws back pieces.
            gActiveCAD.SetColor(-1, colUFRONT)
        End With
    End Sub
    ''' <summary>
    ''' Draws the front princess leg: for styles 1–4 the side panel curve goes on lUSFRONT and the
    ''' centre panel curve on lUFRONT, meeting at Int1, where the vertical line through BustPt
    ''' crosses the leg curve. Short lines from 0.25 either side of BustPt at the waist to Int1 form
    ''' the panel seam. Styles 5 and 6 draw no leg curve here, only the centre front lines of the
    ''' second Select.
    ''' </summary>
    Friend Sub FrontPrincessLegCut(ByVal BustPt As Point2d, ByVal dpBNotch As Point2d, ByVal FWaist As Double, ByVal FHip As Double, ByVal nHipDepth As Double, ByVal FInseam As Double, ByVal Crotch As Double)
        With udtStyle
            Select Case .LeotardLegStyle
                Case 1
                    '/// Fullness Added at Waist
                    gActiveCAD.SetLayer(-1, lUSFRONT)
                    gActiveCAD.SetColor(-1, colUSFRONT)
                    dpP1.X = -FHip : dpP1.Y = -(nHipDepth - 0.5)
                    dpP2.X = -FHip : dpP2.Y = -(nHipDepth - 0.125)
                    ' The side panel's upper arc starts at dpBNotch rather than at a waist point.
                    AddArcBP(dpBNotch, dpP1, dpP2)

                    dpP0.X = -FHip : dpP0.Y = -(nHipDepth - 0.125)
                    dpP1.X = -FInseam : dpP1.Y = -Crotch + 0.25
                    dpP2.X = -FInseam : dpP2.Y = -Crotch
                    ' P0 is directly below BustPt at 1 past the crotch line, so BustPt–P0 is a
                    ' vertical line long enough to reach the leg curve.
                    P0.X = BustPt.X : P0.Y = -(Crotch + 1)
                    ' FindArcInt intersects that vertical with the hip-to-inseam arc; Int1 is the
                    ' point used, and lReturnVal and Int2 receive the other outputs.
                    FindArcInt(BustPt, P0, dpP0, dpP1, dpP2, Int1, Int2, lReturnVal)

                    dpP0.X = -FHip : dpP0.Y = -(nHipDepth - 0.125)
                    ' The side arc's bend point is 0.25 from the hip point towards Int1, then
                    ' raised 0.1.
                    Locate(dpP0, Int1, 0.25, dpP1)
                    dpP1.Y = dpP1.Y + 0.1
                    AddArcBP(dpP0, dpP1, Int1)
                    LegLength = LENGTHOFARC(dpP0, dpP1, Int1)

                    ' Side panel seam line starts 0.25 towards the side (smaller X) of BustPt; the
                    ' centre panel line at 566 starts 0.25 the other way.
                    dpP0.X = BustPt.X - 0.25 : dpP0.Y = 0
                    AddLineBP(dpP0, Int1)

                    gActiveCAD.SetLayer(-1, lUFRONT)
                    gActiveCAD.SetColor(-1, colUFRONT)

                    dpP0.X = -FInseam : dpP0.Y = -Crotch
                    dpP1.X = -FInseam + 0.05 : dpP1.Y = -(Crotch - 0.25)
                    ' Centre panel curve from the inseam corner to Int1, bending through a point
                    ' 0.05 inward and 0.25 above the corner.
                    AddArcBP(dpP0, dpP1, Int1)
                    ' gdFLegLength is the centre panel arc plus the side panel arc, the length of
                    ' the full leg edge across both panels.
                    gdFLegLength = LENGTHOFARC(dpP0, dpP1, Int1) + LegLength

                    dpP0.X = BustPt.X + 0.25 : dpP0.Y = 0
                    AddLineBP(dpP0, Int1)
                Case 2
                    '/// Fullness removed at Hip
                    gActiveCAD.SetLayer(-1, lUSFRONT)
                    gActiveCAD.SetColor(-1, colUSFRONT)
                    dpP0.X = -FWaist : dpP0.Y = 0
                    dpP1.X = -FHip : dpP1.Y = -(nHipDepth - 0.5)
                    dpP2.X = -FHip : dpP2.Y = -(nHipDepth - 0.125)
                    LegLength = LENGTHOFARC(dpP0, dpP1, dpP2)
                    ' P3 is the halfway point of the waist-to-hip reference curve and P1 the point
                    ' 0.25 before it; the side panel arc ends at P3.
                    LocatePtArc(dpP0, dpP1, dpP2, LegLength / 2, P3)
                    LocatePtArc(dpP0, dpP1, dpP2, LegLength / 2 - 0.25, P1)
                    AddArcBP(dpBNotch, P1, P3)

                    dpP1.X = -FInseam : dpP1.Y = -Crotch + 0.25
                    dpP2.X = -FInseam : dpP2.Y = -Crotch
                    P0.X = BustPt.X : P0.Y = -(Crotch + 1)
                    ' Here the crossing is found with the arc from P3 to the inseam corner rather
                    ' than from the hip point.
                    FindArcInt(BustPt, P0, P3, dpP1, dpP2, Int1, Int2, lReturnVal)

                    dpP1.X = P3.X + 0.25 : dpP1.Y = P3.Y
                    AddArcBP(P3, dpP1, Int1)
                    LegLength = LENGTHOFARC(P3, dpP1, Int1)

                    dpP0.X = BustPt.X - 0.25 : dpP0.Y = 0
                    AddLineBP(dpP0, Int1)

                    gActiveCAD.SetLayer(-1, lUFRONT)
                    gActiveCAD.SetColor(-1, colUFRONT)

                    dpP0.X = -FInseam : dpP0.Y = -Crotch
                    dpP1.X = -FInseam : dpP1.Y = -(Crotch - 0.25)
                    AddArcBP(dpP0, dpP1, Int1)
                    gdFLegLength = LENGTHOFARC(dpP0, dpP1, Int1) + LegLength

                    dpP0.X = BustPt.X + 0.25 : dpP0.Y = 0
                    AddLineBP(dpP0, Int1)
                Case 3
                    '/// Fullness Reduced Equally along the Side Seam and Center Front
                    gActiveCAD.SetLayer(-1, lUSFRONT)
                    gActiveCAD.SetColor(-1, colUSFRONT)
                    dpP1.X = -FHip : dpP1.Y = -(nHipDepth - 0.5)
                    dpP2.X = -FHip : dpP2.Y = -(nHipDepth - 0.125)
                    LegLength = LENGTHOFARC(dpBNotch, dpP1, dpP2)
                    ' Quarter-length version: a reference length of 8 puts P3 at 2 and P1 at 1.75
                    ' from dpBNotch.
                    LocatePtArc(dpBNotch, dpP1, dpP2, LegLength / 4, P3)
                    LocatePtArc(dpBNotch, dpP1, dpP2, LegLength / 4 - 0.25, P1)
                    AddArcBP(dpBNotch, P1, P3)

                    ' The arc for the crossing bends through a point 0.25 inward and 0.05 below
                    ' P3, while the drawn side arc at 618 uses the point 0.25 inward at P3's
                    ' height.
                    dpP1.X = P3.X + 0.25 : dpP1.Y = P3.Y - 0.05
                    dpP2.X = -FInseam : dpP2.Y = -Crotch
                    P0.X = BustPt.X : P0.Y = -(Crotch + 1)
                    FindArcInt(BustPt, P0, P3, dpP1, dpP2, Int1, Int2, lReturnVal)

                    dpP1.X = P3.X + 0.25 : dpP1.Y = P3.Y
                    AddArcBP(P3, dpP1, Int1)
                    LegLength = LENGTHOFARC(P3, dpP1, Int1)

                    dpP0.X = BustPt.X - 0.25 : dpP0.Y = 0
                    AddLineBP(dpP0, Int1)

                    gActiveCAD.SetLayer(-1, lUFRONT)
                    gActiveCAD.SetColor(-1, colUFRONT)

                    dpP0.X = -FInseam : dpP0.Y = -Crotch
                    dpP1.X = -FInseam : dpP1.Y = -(Crotch - 0.25)
                    AddArcBP(dpP0, dpP1, Int1)
                    gdFLegLength = LENGTHOFARC(dpP0, dpP1, Int1) + LegLength

                    dpP0.X = BustPt.X + 0.25 : dpP0.Y = 0
                    AddLineBP(dpP0, Int1)
                Case 4
                    '/// Fullness removed at Crotch
                    gActiveCAD.SetLayer(-1, lUSFRONT)
                    gActiveCAD.SetColor(-1, colUSFRONT)

                    dpP1.X = -FHip : dpP1.Y = -(nHipDepth - 0.5)
                    dpP2.X = -FHip : dpP2.Y = -(nHipDepth - 0.125)
                    ' P3 and P1 are found as in the maillot style 4, with distances 0.25 apart
                    ' along the line from dpP2 through dpP1.
                    Locate(dpP2, dpP1, -(gdCrotchDepth - udtSetting.HipDepth), P3)
                    Locate(dpP2, dpP1, -(gdCrotchDepth - udtSetting.HipDepth - 0.25), P1)
                    AddArcBP(dpBNotch, P1, P3)

                    dpP1.X = -FInseam : dpP1.Y = -Crotch + 0.25
                    dpP2.X = -FInseam : dpP2.Y = -Crotch
                    P0.X = BustPt.X : P0.Y = -(Crotch + 1)
                    FindArcInt(BustPt, P0, P3, dpP1, dpP2, Int1, Int2, lReturnVal)

                    ' The drawn side arc bends 0.1 above P3's height; the centre arc at 660 bends
                    ' 0.1 inward of the inseam corner.
                    dpP1.X = P3.X + 0.25 : dpP1.Y = P3.Y + 0.1
                    AddArcBP(P3, dpP1, Int1)
                    LegLength = LENGTHOFARC(P3, dpP1, Int1)

                    dpP0.X = BustPt.X - 0.25 : dpP0.Y = 0
                    AddLineBP(dpP0, Int1)
                    gActiveCAD.SetLayer(-1, lUFRONT)
                    gActiveCAD.SetColor(-1, colUFRONT)
                    dpP0.X = -FInseam : dpP0.Y = -Crotch
                    dpP1.X = -(FInseam - 0.1) : dpP1.Y = -(Crotch - 0.25)
                    AddArcBP(dpP0, dpP1, Int1)
                    gdFLegLength = LENGTHOFARC(dpP0, dpP1, Int1) + LegLength

                    dpP0.X = BustPt.X + 0.25 : dpP0.Y = 0
                    AddLineBP(dpP0, Int1)
            End Select

            ' Returns to lUFRONT before the seam lines so every centre front and crotch line below
            ' is on the centre panel layer.
            gActiveCAD.SetLayer(-1, lUFRONT)
            gActiveCAD.SetColor(-1, colUFRONT)

            '/// Leg Seams

            Select Case .LeotardLegStyle
                ' Style 6 splits the centre front at -Crotch/3 between lUFRONT and lLSFRONT,
                ' tagging both parts as mirror lines, and applies seams only to lLSFRONT.
                Case 6
                    gActiveCAD.SetLayer(-1, lUFRONT)
                    gActiveCAD.SetColor(-1, colUFRONT)
                    dpP0.X = 0 : dpP0.Y = 0
                    dpP1.X = 0 : dpP1.Y = -(Crotch / 3)
                    DrawCF(dpP0, dpP1)
                    bReturnVal = gActiveCAD.Last(glEhandle0)
                    Call SetMirrorLineXData(glEhandle0)

                    gActiveCAD.SetLayer(-1, lLSFRONT)
                    gActiveCAD.SetColor(-1, colLSFRONT)
                    dpP0.X = 0 : dpP0.Y = -(Crotch / 3)
                    dpP1.X = 0 : dpP1.Y = -(Crotch)
                    DrawCF(dpP0, dpP1)
                    bReturnVal = gActiveCAD.Last(glEhandle0)
                    Call SetMirrorLineXData(glEhandle0)


                    dpP0.X = 0 : dpP0.Y = -Crotch
                    dpP1.X = -FInseam : dpP1.Y = -Crotch
                    AddLineBP(dpP0, dpP1)
                    If (udtSetting.SeamAll > 0) Then Call AddSeams(lLSFRONT, colLSFRONT, True)

                    dpP0.X = 0 : dpP0.Y = -5
                    Call SeparatePieces(lLSFRONT, dpP0)
                ' Style 5 builds MidHip here itself because the first Select has no style 5 case
                ' in this Sub.
                Case 5
                    dpP0.X = 0 : dpP0.Y = 0
                    ' MidHip is set as MaillotFrontLegCut sets it for style 5: on centre front,
                    ' half the crotch extension below the crotch line, raised 3.
                    MidHip.X = 0 : MidHip.Y = -(Crotch + (FHip * gdFCrotch - 0.5) / 2) + 3
                    AddLineBP(dpP0, MidHip)
                ' Styles 1–4 draw a full centre front line; on garment type 12, "Cut Out" starts 2
                ' below the waist and only styles other than "Plunge" and "Cut Out" get the mirror
                ' tag.
                Case Else
                    Select Case giGarmentType
                        Case 12
                            Select Case udtStyleText.UStyle
                                Case "Plunge"
                                    dpP0.X = 0 : dpP0.Y = 0
                                    dpP1.X = 0 : dpP1.Y = -(Crotch)
                                    AddLineBP(dpP0, dpP1)
                                Case "Cut Out"
                                    dpP0.X = 0 : dpP0.Y = -2
                                    dpP1.X = 0 : dpP1.Y = -(Crotch)
                                    AddLineBP(dpP0, dpP1)
                                Case Else
                                    dpP0.X = 0 : dpP0.Y = 0
                                    dpP1.X = 0 : dpP1.Y = -(Crotch)
                                    DrawCF(dpP0, dpP1)
                                    bReturnVal = gActiveCAD.Last(glEhandle0)
                                    Call SetMirrorLineXData(glEhandle0)
                            End Select
                        Case Else
                            ' UClosure 3 gets a plain line and Closure.Open gets DrawCF with the
                            ' tag; other UClosure values draw no centre front here, though the
                            ' crotch line below is still drawn.
                            Select Case .UClosure
                                Case 3
                                    dpP0.X = 0 : dpP0.Y = 0
                                    dpP1.X = 0 : dpP1.Y = -(Crotch)
                                    AddLineBP(dpP0, dpP1)
                                Case Closure.Open
                                    dpP0.X = 0 : dpP0.Y = 0
                                    dpP1.X = 0 : dpP1.Y = -(Crotch)
                                    DrawCF(dpP0, dpP1)
                                    bReturnVal = gActiveCAD.Last(glEhandle0)
                                    Call SetMirrorLineXData(glEhandle0)
                            End Select
                    End Select
                    dpP0.X = 0 : dpP0.Y = -Crotch
                    dpP1.X = -FInseam : dpP1.Y = -Crotch
                    AddLineBP(dpP0, dpP1)
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Back counterpart of FrontPrincessLegCut: side panel curves go on lUSBACK and centre panel
    ''' curves on lUBACK, meeting at Int1 on the vertical through BustPt. After the Select it always
    ''' draws the centre back and crotch lines on lUBACK. Unlike MaillotBackLegCut, the centre back
    ''' always starts 1 in from the back edge, whatever the garment type.
    ''' </summary>
    Friend Sub BackPrincessLegCut(ByVal BustPt As Point2d, ByVal dpBNotch As Point2d, ByVal BWaist As Double, ByVal BHip As Double, ByVal nHipDepth As Double, ByVal BInseam As Double, ByVal Crotch As Double)
        With udtStyle
            Dim AddCenterBack As Double = 1
            Select Case .LeotardLegStyle
                Case 1
                    '/// Fullness Added at Waist

                    gActiveCAD.SetLayer(-1, lUSBACK)
                    gActiveCAD.SetColor(-1, colUSBACK)
                    ' The first side arc ends 0.125 below nHipDepth, not above it as in the
                    ' maillot back style 1, and the next arc starts there.
                    dpP1.X = -(gdBodyWidth - BHip) : dpP1.Y = -(nHipDepth - 0.25)
                    dpP2.X = -(gdBodyWidth - BHip) : dpP2.Y = -(nHipDepth + 0.125)
                    AddArcBP(dpBNotch, dpP1, dpP2)

                    dpP0.X = -(gdBodyWidth - BHip) : dpP0.Y = -(nHipDepth + 0.125)
                    dpP1.X = -(gdBodyWidth - (BHip - 2)) : dpP1.Y = -(nHipDepth + 2)
                    dpP2.X = -(gdBodyWidth - (BHip - 2.75)) : dpP2.Y = -(nHipDepth + 2.75)
                    AddArcBP(dpP0, dpP1, dpP2)
                    TempLegLength = LENGTHOFARC(dpP0, dpP1, dpP2)


                    gActiveCAD.SetLayer(-1, lUBACK)
                    gActiveCAD.SetColor(-1, colUBACK)

                    dpP0.X = -(gdBodyWidth - (BHip - 2.75)) : dpP0.Y = -(nHipDepth + 2.75)
                    dpP1.X = -(gdBodyWidth - BInseam - 0.25) : dpP1.Y = -(Crotch - 0.5)
                    dpP2.X = -(gdBodyWidth - BInseam) : dpP2.Y = -(Crotch - 0.25)
                    LegLength = LENGTHOFARC(dpP0, dpP1, dpP2)
                    ' P0 is the halfway point of the hip-to-inseam reference arc, which is
                    ' measured but not drawn.
                    LocatePtArc(dpP0, dpP1, dpP2, LegLength / 2, P0)

                    ' When the found point has a larger X than the arc start, it is looked up
                    ' again with the negated length, so P0 ends up on the side of the start with
                    ' smaller X.
                    If (P0.X > dpP0.X) Then
                        LocatePtArc(dpP0, dpP1, dpP2, -LegLength / 2, P0)
                    End If

                    dpP1.X = BustPt.X : dpP1.Y = BustPt.Y - 1
                    ' Int1 is where the line from the arc start through P0 meets the vertical
                    ' through BustPt, given as BustPt and a point 1 below it.
                    FindInt(dpP0, P0, BustPt, dpP1, Int1)

                    dpP0.X = -(gdBodyWidth - BInseam) : dpP0.Y = -Crotch
                    dpP1.X = -(gdBodyWidth - BInseam - 0.25) : dpP1.Y = -(Crotch - 0.5)
                    ' Centre panel leg arc from the back inseam corner up to Int1, bending 0.25
                    ' out and 0.5 above the corner.
                    AddArcBP(dpP0, dpP1, Int1)
                    LegLength = LENGTHOFARC(dpP0, dpP1, Int1)

                    dpP0.X = BustPt.X - 0.25 : dpP0.Y = 0
                    AddLineBP(dpP0, Int1)

                    gActiveCAD.SetLayer(-1, lUSBACK)
                    gActiveCAD.SetColor(-1, colUSBACK)

                    dpP0.X = -(gdBodyWidth - (BHip - 2.5)) : dpP0.Y = -(nHipDepth + 3)
                    dpP0.X = -(gdBodyWidth - (BHip - 2.75)) : dpP0.Y = -(nHipDepth + 2.75)
                    ' Side panel line from the end of the second hip arc, at -(nHipDepth + 2.75),
                    ' straight to Int1.
                    AddLineBP(dpP0, Int1)

                    ' gdBLegLength adds the side straight line, the second hip arc and the centre
                    ' panel arc.
                    gdBLegLength = LINELENGTH(dpP0, Int1) + TempLegLength + LegLength

                    dpP0.X = BustPt.X + 0.25 : dpP0.Y = 0
                    AddLineBP(dpP0, Int1)
                Case 2
                    '/// Fullness removed at Hip

                    gActiveCAD.SetLayer(-1, lUSBACK)
                    gActiveCAD.SetColor(-1, colUSBACK)
                    dpP0.X = -(gdBodyWidth - BWaist) : dpP0.Y = 0
                    dpP1.X = -(gdBodyWidth - BHip) : dpP1.Y = -(nHipDepth - 0.5)
                    dpP2.X = -(gdBodyWidth - BHip) : dpP2.Y = -(nHipDepth - 0.125)
                    LegLength = LENGTHOFARC(dpP0, dpP1, dpP2)
                    LocatePtArc(dpP0, dpP1, dpP2, LegLength / 2, P0)
                    LocatePtArc(dpP0, dpP1, dpP2, LegLength / 2 - 0.25, P1)
                    AddArcBP(dpBNotch, P1, P0)

                    dpP0.X = -(gdBodyWidth - BInseam) : dpP0.Y = -Crotch
                    ' P1 is replaced by the midpoint of the inseam corner and P0, so the side
                    ' panel's short arc runs from that midpoint up to P0.
                    LocateMid(dpP0, P0, P1)
                    dpP1.X = P0.X - 0.25 : dpP1.Y = P0.Y - 0.25
                    AddArcBP(P1, dpP1, P0)
                    LegLength = LENGTHOFARC(P1, dpP1, P0)

                    gActiveCAD.SetLayer(-1, lUBACK)
                    gActiveCAD.SetColor(-1, colUBACK)

                    dpP1.X = -(gdBodyWidth - (BInseam + 0.125)) : dpP1.Y = -(Crotch - 0.25)
                    dpP2.X = -(gdBodyWidth - BInseam) : dpP2.Y = -Crotch
                    dpP1.X = BustPt.X : dpP1.Y = BustPt.Y - 1
                    ' Int1 is the crossing of the line from the inseam corner through P1 with the
                    ' vertical through BustPt, then raised 0.25 so the centre panel arc meets it
                    ' slightly above that line.
                    FindInt(dpP2, P1, BustPt, dpP1, Int1)
                    Int1.Y = Int1.Y + 0.25

                    dpP1.X = -(gdBodyWidth - (BInseam + 0.125)) : dpP1.Y = -(Crotch - 0.25)
                    dpP2.X = -(gdBodyWidth - BInseam) : dpP2.Y = -Crotch
                    ' Centre panel arc from the inseam corner to the raised Int1; its length is
                    ' TempLegLength.
                    AddArcBP(dpP2, dpP1, Int1)
                    TempLegLength = LENGTHOFARC(dpP2, dpP1, Int1)

                    dpP0.X = BustPt.X - 0.25 : dpP0.Y = 0
                    AddLineBP(dpP0, Int1)

                    gActiveCAD.SetLayer(-1, lUSBACK)
                    gActiveCAD.SetColor(-1, colUSBACK)

                    dpP0.X = -(gdBodyWidth - (BHip - 2.5)) : dpP0.Y = -(nHipDepth + 3)
                    ' Side panel closes with a straight line from P1 to Int1.
                    AddLineBP(P1, Int1)
                    ' gdBLegLength is that line plus the centre panel arc plus the short arc from
                    ' P1 to P0.
                    gdBLegLength = LINELENGTH(P1, Int1) + TempLegLength + LegLength

                    dpP0.X = BustPt.X + 0.25 : dpP0.Y = 0
                    AddLineBP(dpP0, Int1)

                Case 3
                    '/// Fullness Reduced Equally along the Side Seam and Center Front

                    gActiveCAD.SetLayer(-1, lUSBACK)
                    gActiveCAD.SetColor(-1, colUSBACK)

                    dpP0.X = -(gdBodyWidth - BWaist) : dpP0.Y = 0
                    dpP1.X = -(gdBodyWidth - BHip) : dpP1.Y = -(nHipDepth - 0.5)
                    dpP2.X = -(gdBodyWidth - BHip) : dpP2.Y = -(nHipDepth - 0.125)
                    LegLength = LENGTHOFARC(dpP0, dpP1, dpP2)
                    ' Same construction as style 2 with P0 and P1 at a quarter of the reference
                    ' length; a length of 8 gives 2 and 1.75.
                    LocatePtArc(dpP0, dpP1, dpP2, LegLength / 4, P0)
                    LocatePtArc(dpP0, dpP1, dpP2, LegLength / 4 - 0.25, P1)
                    AddArcBP(dpBNotch, P1, P0)

                    dpP0.X = -(gdBodyWidth - BInseam) : dpP0.Y = -Crotch
                    LocateMid(dpP0, P0, P1)
                    dpP1.X = P0.X - 0.25 : dpP1.Y = P0.Y - 0.25
                    AddArcBP(P1, dpP1, P0)
                    LegLength = LENGTHOFARC(P1, dpP1, P0)

                    gActiveCAD.SetLayer(-1, lUBACK)
                    gActiveCAD.SetColor(-1, colUBACK)

                    dpP1.X = -(gdBodyWidth - (BInseam + 0.125)) : dpP1.Y = -(Crotch - 0.25)
                    dpP2.X = -(gdBodyWidth - BInseam) : dpP2.Y = -Crotch
                    dpP1.X = BustPt.X : dpP1.Y = BustPt.Y - 1
                    FindInt(dpP2, P1, BustPt, dpP1, Int1)
                    Int1.Y = Int1.Y + 0.25

                    dpP1.X = -(gdBodyWidth - (BInseam + 0.125)) : dpP1.Y = -(Crotch - 0.25)
                    dpP2.X = -(gdBodyWidth - BInseam) : dpP2.Y = -Crotch
                    AddArcBP(dpP2, dpP1, Int1)
                    TempLegLength = LENGTHOFARC(dpP2, dpP1, Int1)

                    dpP0.X = BustPt.X - 0.25 : dpP0.Y = 0
                    AddLineBP(dpP0, Int1)

                    gActiveCAD.SetLayer(-1, lUSBACK)
                    gActiveCAD.SetColor(-1, colUSBACK)

                    dpP0.X = -(gdBodyWidth - (BHip - 2.5)) : dpP0.Y = -(nHipDepth + 3)

                    AddLineBP(P1, Int1)

                    gdBLegLength = LINELENGTH(P1, Int1) + TempLegLength + LegLength

                    dpP0.X = BustPt.X + 0.25 : dpP0.Y = 0
                    AddLineBP(dpP0, Int1)

                Case 4
                    '/// Fullness removed at Crotch

                    gActiveCAD.SetLayer(-1, lUSBACK)
                    gActiveCAD.SetColor(-1, colUSBACK)

                    dpP0.X = -(gdBodyWidth - BWaist) : dpP0.Y = 0
                    dpP1.X = -(gdBodyWidth - BHip) : dpP1.Y = -(nHipDepth - 0.5)
                    dpP2.X = -(gdBodyWidth - BHip) : dpP2.Y = -(nHipDepth - 0.125)
                    ' P0 and P1 come from distances along the line from dpP2 through dpP1, as in
                    ' the other style 4 cases; the rest repeats style 2.
                    Locate(dpP2, dpP1, -(gdCrotchDepth - udtSetting.HipDepth), P0)
                    Locate(dpP2, dpP1, -(gdCrotchDepth - udtSetting.HipDepth - 0.25), P1)
                    AddArcBP(dpBNotch, P1, P0)

                    dpP0.X = -(gdBodyWidth - BInseam) : dpP0.Y = -Crotch
                    LocateMid(dpP0, P0, P1)
                    dpP1.X = P0.X - 0.25 : dpP1.Y = P0.Y - 0.25
                    AddArcBP(P1, dpP1, P0)
                    LegLength = LENGTHOFARC(P1, dpP1, P0)


                    gActiveCAD.SetLayer(-1, lUBACK)
                    gActiveCAD.SetColor(-1, colUBACK)

                    dpP1.X = -(gdBodyWidth - (BInseam + 0.125)) : dpP1.Y = -(Crotch - 0.25)
                    dpP2.X = -(gdBodyWidth - BInseam) : dpP2.Y = -Crotch
                    dpP1.X = BustPt.X : dpP1.Y = BustPt.Y - 1
                    FindInt(dpP2, P1, BustPt, dpP1, Int1)
                    Int1.Y = Int1.Y + 0.25

                    dpP1.X = -(gdBodyWidth - (BInseam + 0.125)) : dpP1.Y = -(Crotch - 0.25)
                    dpP2.X = -(gdBodyWidth - BInseam) : dpP2.Y = -Crotch
                    AddArcBP(dpP2, dpP1, Int1)
                    TempLegLength = LENGTHOFARC(dpP2, dpP1, Int1)

                    dpP0.X = BustPt.X - 0.25 : dpP0.Y = 0
                    AddLineBP(dpP0, Int1)

                    gActiveCAD.SetLayer(-1, lUSBACK)
                    gActiveCAD.SetColor(-1, colUSBACK)
                    dpP0.X = -(gdBodyWidth - (BHip - 2.5)) : dpP0.Y = -(nHipDepth + 3)

                    AddLineBP(P1, Int1)

                    gdBLegLength = LINELENGTH(P1, Int1) + TempLegLength + LegLength

                    dpP0.X = BustPt.X + 0.25 : dpP0.Y = 0
                    AddLineBP(dpP0, Int1)
            End Select

            ' Centre back and crotch lines are drawn on lUBACK, and the layer is left there on
            ' return.
            gActiveCAD.SetLayer(-1, lUBACK)
            gActiveCAD.SetColor(-1, colUBACK)

            Dim CrotchPt As Point2d
            ' This local CrotchPt hides the module field and holds the top of the centre back
            ' line, 1 in from -gdBodyWidth at the waist.
            CrotchPt.X = -(gdBodyWidth - AddCenterBack) : CrotchPt.Y = 0

            ' Open back: a 1-long segment towards the back crotch corner, then an arc to the
            ' corner bending through a point 0.25 above it; closed back: one straight line.
            If (.BClosure = Closure.Open) Then
                dpP1.X = -gdBodyWidth : dpP1.Y = -Crotch
                Locate(CrotchPt, dpP1, 1, P0)
                AddLineBP(CrotchPt, P0)

                dpP1.X = -gdBodyWidth : dpP1.Y = -Crotch + 0.25
                dpP2.X = -gdBodyWidth : dpP2.Y = -Crotch
                AddArcBP(P0, dpP1, dpP2)
            Else
                dpP1.X = -gdBodyWidth : dpP1.Y = -Crotch
                AddLineBP(CrotchPt, dpP1)
            End If

            ' Crotch line from centre back to the back inseam corner, where the centre panel arcs
            ' start.
            dpP0.X = -gdBodyWidth : dpP0.Y = -Crotch
            dpP1.X = -(gdBodyWidth - BInseam) : dpP1.Y = -Crotch
            AddLineBP(dpP0, dpP1)
        End With
    End Sub
    ''' <summary>
    ''' Draws the plain front leg curve for styles 1–4 and then always the centre front and crotch
    ''' lines; other style values draw only the lines. CFront sets the Y of the centre front top, so
    ''' it may start above or below the waist line. No layer is set here, so drawing goes to
    ''' whatever layer the caller left active.
    ''' </summary>
    Friend Sub FrontLegCut(ByVal BWaistPt As Point2d, ByVal CFront As Double, ByVal FWaist As Double, ByVal FHip As Double, ByVal nHipDepth As Double, ByVal FInseam As Double, ByVal Crotch As Double)
        With udtStyle
            Select Case .LeotardLegStyle
                Case 1
                    '/// Fullness Added at Waist
                    dpP1.X = -FHip : dpP1.Y = -(nHipDepth - 0.25)
                    dpP2.X = -FHip : dpP2.Y = -nHipDepth
                    AddArcBP(BWaistPt, dpP1, dpP2)
                    LegLength = LENGTHOFARC(BWaistPt, dpP1, dpP2)

                    dpP0.X = -FHip : dpP0.Y = -nHipDepth
                    dpP1.X = -FInseam : dpP1.Y = -Crotch + 0.25
                    dpP2.X = -FInseam : dpP2.Y = -Crotch
                    AddArcBP(dpP0, dpP1, dpP2)
                    gdFLegLength = LENGTHOFARC(dpP0, dpP1, dpP2)
                Case 2
                    '/// Fullness removed at Hip

                    dpP1.X = -FHip : dpP1.Y = -(nHipDepth - 0.5)
                    dpP2.X = -FHip : dpP2.Y = -(nHipDepth - 0.125)
                    LegLength = LENGTHOFARC(BWaistPt, dpP1, dpP2)
                    ' Reference curve starts at BWaistPt; halfway and 0.25-earlier points split it
                    ' as in the maillot style 2.
                    LocatePtArc(BWaistPt, dpP1, dpP2, LegLength / 2, P0)
                    LocatePtArc(BWaistPt, dpP1, dpP2, LegLength / 2 - 0.25, P1)
                    AddArcBP(BWaistPt, P1, P0)

                    dpP1.X = -FInseam : dpP1.Y = -Crotch + 0.25
                    dpP2.X = -FInseam : dpP2.Y = -Crotch
                    AddArcBP(P0, dpP1, dpP2)
                    gdFLegLength = LENGTHOFARC(P0, dpP1, dpP2)
                Case 3
                    '/// Fullness Reduced Equally along the Side Seam and Center Front

                    dpP1.X = -FHip : dpP1.Y = -(nHipDepth - 0.5)
                    dpP2.X = -FHip : dpP2.Y = -(nHipDepth - 0.125)
                    LegLength = LENGTHOFARC(BWaistPt, dpP1, dpP2)
                    LocatePtArc(BWaistPt, dpP1, dpP2, LegLength / 4, P0)
                    LocatePtArc(BWaistPt, dpP1, dpP2, LegLength / 4 - 0.25, P1)
                    AddArcBP(BWaistPt, P1, P0)

                    dpP1.X = -FInseam : dpP1.Y = -Crotch + 0.25
                    dpP2.X = -FInseam : dpP2.Y = -Crotch
                    AddArcBP(P0, dpP1, dpP2)
                    gdFLegLength = LENGTHOFARC(P0, dpP1, dpP2)
                Case 4
                    '/// Fullness removed at Crotch
                    dpP0.X = -FWaist : dpP0.Y = 0
                    dpP1.X = -FHip : dpP1.Y = -(nHipDepth - 0.5)
                    dpP2.X = -FHip : dpP2.Y = -(nHipDepth - 0.125)
                    ' P0 and P1 come from distances along the line from dpP2 through dpP1 that
                    ' differ by 0.25, as in the maillot style 4.
                    Locate(dpP2, dpP1, -(gdCrotchDepth - udtSetting.HipDepth), P0)
                    Locate(dpP2, dpP1, -(gdCrotchDepth - udtSetting.HipDepth - 0.25), P1)
                    AddArcBP(BWaistPt, P1, P0)

                    dpP1.X = P0.X + 0.25 : dpP1.Y = P0.Y - 0.05

                    dpP1.X = -FInseam : dpP1.Y = -Crotch + 0.25
                    dpP2.X = -FInseam : dpP2.Y = -Crotch
                    AddArcBP(P0, dpP1, dpP2)
                    gdFLegLength = LENGTHOFARC(P0, dpP1, dpP2)
            End Select
            ' Centre front runs from (0, CFront) to (0, -Crotch) and is tagged through
            ' gActiveCAD.Last and SetMirrorLineXData right after DrawCF.
            CfWaistPt.X = 0 : CfWaistPt.Y = CFront

            CfCrotchPt.X = 0 : CfCrotchPt.Y = -Crotch
            DrawCF(CfWaistPt, CfCrotchPt)
            bReturnVal = gActiveCAD.Last(glEhandle0)
            Call SetMirrorLineXData(glEhandle0)
            dpP1.X = -FInseam : dpP1.Y = -Crotch
            ' Crotch line from centre front to the inseam corner where every style's lower arc
            ' ends.
            AddLineBP(CfCrotchPt, dpP1)

            ' With a positive SeamAll, DrawCF extends the centre front past both ends; SeamAll
            ' 0.375 and Crotch 15 add segments down to -15.375 and up to CFront + 0.375.
            If (udtSetting.SeamAll > 0) Then
                dpP1.X = CfCrotchPt.X : dpP1.Y = CfCrotchPt.Y - udtSetting.SeamAll
                DrawCF(CfCrotchPt, dpP1)
                dpP1.X = CfWaistPt.X : dpP1.Y = CfWaistPt.Y + udtSetting.SeamAll
                DrawCF(CfWaistPt, dpP1)
            End If
        End With
    End Sub
    ''' <summary>
    ''' Back counterpart of FrontLegCut, with side points measured inward from centre back at X =
    ''' -gdBodyWidth. It always finishes with the centre back from (-gdBodyWidth, CBack) to the
    ''' crotch, tagged as a mirror line, and the crotch line to the back inseam corner.
    ''' </summary>
    Friend Sub BackLegCut(ByVal BWaistPt As Point2d, ByVal CBack As Double, ByVal BWaist As Double, ByVal BHip As Double, ByVal nHipDepth As Double, ByVal BInseam As Double, ByVal Crotch As Double)
        With udtStyle
            Select Case .LeotardLegStyle
                Case 1
                    '/// Fullness Added at Waist
                    dpP1.X = -(gdBodyWidth - BHip) : dpP1.Y = -(nHipDepth - 0.25)
                    dpP2.X = -(gdBodyWidth - BHip) : dpP2.Y = -nHipDepth
                    AddArcBP(BWaistPt, dpP1, dpP2)

                    dpP0.X = -(gdBodyWidth - BHip) : dpP0.Y = -nHipDepth
                    dpP1.X = -(gdBodyWidth - (BHip - 2)) : dpP1.Y = -(nHipDepth + 2)
                    dpP2.X = -(gdBodyWidth - (BHip - 2.75)) : dpP2.Y = -(nHipDepth + 2.75)
                    AddArcBP(dpP0, dpP1, dpP2)
                    LegLength = LENGTHOFARC(dpP0, dpP1, dpP2)

                    dpP0.X = -(gdBodyWidth - (BHip - 2.75)) : dpP0.Y = -(nHipDepth + 2.75)
                    ' The lower arc bends 0.15 out from the inseam X, against 0.25 in the maillot
                    ' back style 1, and ends 0.25 above the crotch line.
                    dpP1.X = -(gdBodyWidth - BInseam - 0.15) : dpP1.Y = -(Crotch - 0.5)
                    dpP2.X = -(gdBodyWidth - BInseam) : dpP2.Y = -(Crotch - 0.25)
                    AddArcBP(dpP0, dpP1, dpP2)
                    TempLegLength = LENGTHOFARC(dpP0, dpP1, dpP2)

                    dpP0.X = -(gdBodyWidth - BInseam) : dpP0.Y = -Crotch
                    dpP1.X = -(gdBodyWidth - BInseam) : dpP1.Y = -(Crotch - 0.25)
                    AddLineBP(dpP0, dpP1)

                    ' The 0.25 added is the short vertical drawn just above from the crotch line
                    ' to the end of the lower arc.
                    gdBLegLength = LegLength + TempLegLength + 0.25
                Case 2
                    '/// Fullness Removed at Hip
                    dpP1.X = -(gdBodyWidth - BHip) : dpP1.Y = -(nHipDepth - 0.5)
                    dpP2.X = -(gdBodyWidth - BHip) : dpP2.Y = -(nHipDepth - 0.125)
                    LegLength = LENGTHOFARC(BWaistPt, dpP1, dpP2)
                    LocatePtArc(BWaistPt, dpP1, dpP2, LegLength / 2, P0)
                    LocatePtArc(BWaistPt, dpP1, dpP2, LegLength / 2 - 0.25, P1)
                    AddArcBP(BWaistPt, P1, P0)

                    dpP0.X = -(gdBodyWidth - BInseam) : dpP0.Y = -Crotch
                    ' P1 is replaced by the midpoint of the back inseam corner and P0, where the
                    ' two lower arcs join.
                    LocateMid(dpP0, P0, P1)
                    dpP1.X = P0.X - 0.25 : dpP1.Y = P0.Y - 0.25
                    AddArcBP(P1, dpP1, P0)
                    TempLegLength = LENGTHOFARC(P1, dpP1, P0)

                    dpP1.X = -(gdBodyWidth - (BInseam + 0.125)) : dpP1.Y = -(Crotch - 0.25)
                    dpP2.X = -(gdBodyWidth - BInseam) : dpP2.Y = -Crotch
                    AddArcBP(P1, dpP1, dpP2)
                    LegLength = LENGTHOFARC(P1, dpP1, dpP2)

                    gdBLegLength = LegLength + TempLegLength
                Case 3
                    '/// Fullness Reduced Equally along the Side Seam and Center Front
                    dpP0.X = -(gdBodyWidth - BWaist) : dpP0.Y = 0
                    dpP1.X = -(gdBodyWidth - BHip) : dpP1.Y = -(nHipDepth - 0.5)
                    dpP2.X = -(gdBodyWidth - BHip) : dpP2.Y = -(nHipDepth - 0.125)
                    LegLength = LENGTHOFARC(BWaistPt, dpP1, dpP2)
                    LocatePtArc(BWaistPt, dpP1, dpP2, LegLength / 4, P0)
                    LocatePtArc(BWaistPt, dpP1, dpP2, LegLength / 4 - 0.25, P1)
                    AddArcBP(BWaistPt, P1, P0)

                    dpP0.X = -(gdBodyWidth - BInseam) : dpP0.Y = -Crotch
                    LocateMid(dpP0, P0, P1)
                    dpP1.X = P0.X - 0.25 : dpP1.Y = P0.Y - 0.25
                    AddArcBP(P1, dpP1, P0)
                    TempLegLength = LENGTHOFARC(P1, dpP1, P0)

                    dpP1.X = -(gdBodyWidth - (BInseam + 0.125)) : dpP1.Y = -(Crotch - 0.25)
                    dpP2.X = -(gdBodyWidth - BInseam) : dpP2.Y = -Crotch
                    AddArcBP(P1, dpP1, dpP2)
                    LegLength = LENGTHOFARC(P1, dpP1, dpP2)
                    gdBLegLength = LegLength + TempLegLength

                Case 4
                    '/// Fullness removed at Crotch
                    dpP0.X = -(gdBodyWidth - BWaist) : dpP0.Y = 0
                    dpP1.X = -(gdBodyWidth - BHip) : dpP1.Y = -(nHipDepth - 0.5)
                    dpP2.X = -(gdBodyWidth - BHip) : dpP2.Y = -(nHipDepth - 0.125)
                    Locate(dpP2, dpP1, -(gdCrotchDepth - udtSetting.HipDepth), P0)
                    Locate(dpP2, dpP1, -(gdCrotchDepth - udtSetting.HipDepth - 0.25), P1)
                    AddArcBP(BWaistPt, P1, P0)

                    dpP0.X = -(gdBodyWidth - BInseam) : dpP0.Y = -Crotch
                    LocateMid(dpP0, P0, P1)
                    dpP1.X = P0.X - 0.25 : dpP1.Y = P0.Y - 0.25
                    AddArcBP(P1, dpP1, P0)
                    TempLegLength = LENGTHOFARC(P1, dpP1, P0)

                    dpP1.X = -(gdBodyWidth - (BInseam + 0.25)) : dpP1.Y = -(Crotch - 0.25)
                    dpP2.X = -(gdBodyWidth - BInseam) : dpP2.Y = -Crotch
                    AddArcBP(P1, dpP1, dpP2)
                    LegLength = LENGTHOFARC(P1, dpP1, dpP2)
                    gdBLegLength = LegLength + TempLegLength
            End Select

            ' Centre back top is at CBack on the back edge, so its height follows the caller just
            ' like CFront in FrontLegCut.
            CbWaistPt.X = -gdBodyWidth : CbWaistPt.Y = CBack
            CbCrotchPt.X = -gdBodyWidth : CbCrotchPt.Y = -Crotch
            DrawCB(CbWaistPt, CbCrotchPt)
            bReturnVal = gActiveCAD.Last(glEhandle0)
            Call SetMirrorLineXData(glEhandle0)
            dpP1.X = -(gdBodyWidth - BInseam) : dpP1.Y = -Crotch
            AddLineBP(CbCrotchPt, dpP1)

            ' A positive SeamAll extends the centre back by SeamAll below the crotch and above
            ' CBack, using DrawCB like the main line.
            If (udtSetting.SeamAll > 0) Then
                dpP1.X = CbCrotchPt.X : dpP1.Y = CbCrotchPt.Y - udtSetting.SeamAll
                DrawCB(CbCrotchPt, dpP1)
                dpP1.X = CbWaistPt.X : dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
                DrawCB(CbWaistPt, dpP1)
            End If
        End With
    End Sub
End Module
