' Draws the waist finishing of skirt and pants patterns into the active CAD drawing: fold-over
' casings with stitching marks, detached waistbands, empire-waist panels, side plackets and a fly
' piece. Routines read the current style from udtStyle, udtStyleText, udtSetting and
' giGarmentType, derive casing top and mid-height points from the waist corners they are given,
' and emit geometry through AddLineBP, DrawMarkings, CircleMarking and the gActiveCAD layer and
' color setters. Intermediate points are module fields shared by all routines, so the side closure
' routines read CfTopPt or CbTopPt as left by an earlier casing call. Casing routines publish the
' measured waist length into gdFWaistLength or gdBWaistLength, and the empire routines hand
' finished pieces to SeparatePieces using the Y of the point passed as MovePt.
Imports System.Diagnostics.CodeAnalysis
Imports System.Math
Imports CADEngineCameoNET

''' <summary>
''' Every routine is Friend and keeps its working points in the module fields below rather than in
''' locals, so calling two routines in sequence lets the later one see points the earlier one
''' computed, and also overwrite them.
''' </summary>
Friend Module modWaistCasings
    ''' <summary>
    ''' Scratch and measurement points. dpP0, dpP1 and dpP2 are reassigned before each use as
    ''' temporary line endpoints, while the hip, crotch, grain and hem fields are passed to
    ''' GetPantDimensions or GetKnitSkirtDimensions by the empire routines.
    ''' </summary>
    Private dpP0, dpP1, dpP2, FMidHip, BMidHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch As modStructures.Point2d
    Private FCrotchExt, BCrotchExt, FHem, BHem, FGrain, BGrain As Double
    ''' <summary>
    ''' CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip and BSideHip share names with
    ''' parameters of the Draw routines. Inside those routines the parameters hide these fields; the
    ''' Empire routines take no such parameters, so they read and write the fields directly.
    ''' </summary>
    Private CfWaistPt, CbWaistPt As modStructures.Point2d, FChest, BChest, FWaist, BWaist, FHip, BHip As Double
    Private FSideWaist, BSideWaist, FSideHip, BSideHip, P0, P1, P2, P3 As modStructures.Point2d
    ''' <summary>
    ''' Casing height above the waist line, set from udtStyle.LWaist: WaistbandWidth times 2 for 1,
    ''' WaistbandWidth plus 0.5 for 3. Only the two side button closure routines reset it to 0 for
    ''' other LWaist values; everywhere else an unmatched LWaist leaves the height from the previous
    ''' call in place.
    ''' </summary>
    Private dWaistHeight As Double
    ''' <summary>
    ''' Casing top corners and mid-height marking points at centre front, side seam, centre back and
    ''' at gore lines. They persist after a call returns, and FrontSideButtonClosure and
    ''' BackSideButtonClosure read CfTopPt and CbTopPt from here.
    ''' </summary>
    Private CfTopPt, SsTopPt, CbTopPt, SsMidPt, CfMidPt, CbMidPt, RDartMidPt As modStructures.Point2d
    Private LDartMidPt, RDart2MidPt, LDart2MidPt, FMidPt, BMidPt, FMid2Pt, BMid2Pt As modStructures.Point2d
    Private FFacingPt, BFacingPt As modStructures.Point2d
    ''' <summary>
    ''' Closure extension widths. GetExtensions fills both in the empire routines; several front
    ''' casing routines set FExtension to 0 first so the straight-case CfMidPt sits directly above
    ''' CfWaistPt.
    ''' </summary>
    Private FExtension, BExtension As Double

    ''' <summary>
    ''' Draws the front waist finish of a skirt, chosen by udtStyle.ULength: 1 gives a plain waist
    ''' line, 2 hands off to an empire front piece, and any other value builds a fold-over casing
    ''' above the waist unless the upper style is Bikini, which again gets a plain line. iLayer and
    ''' iColor are passed on only to EmpireFront; every other line lands on whatever layer is active
    ''' at entry.
    ''' </summary>
    Friend Sub DrawSkirtFrontCasing(CfWaistPt As modStructures.Point2d, FSideWaist As modStructures.Point2d, FSideHip As modStructures.Point2d,
                                    iLayer As Integer, iColor As Color)

        With udtStyle
            Select Case .ULength
                Case 1
                    AddLineBP(CfWaistPt, FSideWaist)
                    ' Side Panel styles leave gdFWaistLength at its previous value on this
                    ' plain-waist path; other styles record the straight distance from centre
                    ' front to side waist.
                    If udtStyleText.LStyle <> "Side Panel" Then gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
                Case 2
                    If udtStyleText.LStyle = "Side Panel" Then
                        ' FSideWaist is passed as the dart point, so the centre panel of the
                        ' empire side-panel front reaches from centre front to the side waist X.
                        EmpireSidePanelFront(CfWaistPt, FSideWaist)
                    Else
                        ' CfWaistPt is passed only as MovePt; EmpireFront takes nothing from it
                        ' but its Y for SeparatePieces and draws from its own module fields.
                        EmpireFront(CfWaistPt, iLayer, iColor)
                    End If
                ' Casing path. Both the Bikini shortcut and the full casing below depend on the
                ' module's dWaistHeight and point fields, which are overwritten here.
                Case Else
                    If udtStyleText.UStyle = "Bikini" Then
                        AddLineBP(CfWaistPt, FSideWaist)
                        If udtStyleText.LStyle <> "Side Panel" Then gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
                    Else
                        ' With FExtension at 0 the straight-case CfMidPt.X equals CfWaistPt.X;
                        ' gdFHemlineExt is cleared on the same path.
                        FExtension = 0
                        gdFHemlineExt = 0

                        ' Worked example with WaistbandWidth 1.25: LWaist 1 gives a casing height
                        ' of 2.5 and LWaist 3 gives 1.75. Any other LWaist keeps the height from
                        ' the previous call.
                        Select Case .LWaist
                            Case 1
                                dWaistHeight = udtSetting.WaistbandWidth * 2
                            Case 3
                                dWaistHeight = udtSetting.WaistbandWidth + 0.5
                        End Select

                        ' When the centre front and side drops differ, the top corners are
                        ' constructed relative to the line between the two waist points instead of
                        ' by a plain offset in +Y.
                        If udtSetting.CfDrop <> udtSetting.SsDrop Then
                            ' Locate takes a point dWaistHeight from CfWaistPt toward FSideWaist,
                            ' then LinePt rewrites CfTopPt in place from CfWaistPt through that
                            ' point, turned by -gdRAngle. The side corner works from the opposite
                            ' end with +gdRAngle, and the back routines flip both signs.
                            Locate(CfWaistPt, FSideWaist, dWaistHeight, CfTopPt)
                            LinePt(CfWaistPt, CfTopPt, dWaistHeight, -gdRAngle, CfTopPt)
                            Locate(FSideWaist, CfWaistPt, dWaistHeight, SsTopPt)
                            LinePt(FSideWaist, SsTopPt, dWaistHeight, gdRAngle, SsTopPt)
                            ' Mid-height marking points: LWaist 1 takes the midpoint of each end
                            ' edge, LWaist 3 a point 0.5 along it from the waist.
                            Select Case .LWaist
                                Case 1
                                    LocateMid(FSideWaist, SsTopPt, SsMidPt)
                                    LocateMid(CfWaistPt, CfTopPt, CfMidPt)
                                Case 3
                                    Locate(FSideWaist, SsTopPt, 0.5, SsMidPt)
                                    Locate(CfWaistPt, CfTopPt, 0.5, CfMidPt)
                            End Select
                        Else
                            ' Level waist: each top sits dWaistHeight straight above its waist
                            ' point, e.g. a side waist at Y 0 with height 2.5 gives SsTopPt at Y
                            ' 2.5 with the same X.
                            SsTopPt.X = FSideWaist.X
                            SsTopPt.Y = FSideWaist.Y + dWaistHeight
                            CfTopPt.X = CfWaistPt.X
                            CfTopPt.Y = CfWaistPt.Y + dWaistHeight
                            Select Case .LWaist
                                ' Both LWaist 1 and 3 place the mid marks at half the height here,
                                ' 1.25 or 0.875 with the heights from the example above; LWaist 3
                                ' adds its 0.5 marks during drawing.
                                Case 1, 3
                                    SsMidPt.X = FSideWaist.X
                                    SsMidPt.Y = FSideWaist.Y + dWaistHeight / 2
                                    CfMidPt.X = CfWaistPt.X + FExtension
                                    CfMidPt.Y = CfWaistPt.Y + dWaistHeight / 2
                            End Select
                        End If

                        ' The waist line itself goes through DrawMarkings rather than AddLineBP,
                        ' while the side edge and the top edge of the casing are plain lines.
                        DrawMarkings(CfWaistPt, FSideWaist)
                        ' On this casing path gdFWaistLength is recorded for every lower style,
                        ' Side Panel included.
                        gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
                        AddLineBP(FSideWaist, SsTopPt)
                        AddLineBP(CfTopPt, SsTopPt)
                        Select Case .LWaist
                            Case 1
                                DrawMarkings(CfMidPt, SsMidPt)
                            ' LWaist 3 draws the mark between the current mid points first, then
                            ' moves both mid points to 0.5 straight above the waist corners and
                            ' draws a second mark, then a circle marking 0.5 left of that centre
                            ' front point and 0.25 above the waist; CfWaistPt at (0, 0) puts the
                            ' circle at (-0.5, 0.25).
                            Case 3
                                DrawMarkings(CfMidPt, SsMidPt)
                                SsMidPt.X = FSideWaist.X
                                SsMidPt.Y = FSideWaist.Y + 0.5
                                CfMidPt.X = CfWaistPt.X
                                CfMidPt.Y = CfWaistPt.Y + 0.5
                                DrawMarkings(CfMidPt, SsMidPt)
                                dpP0.X = CfMidPt.X - 0.5
                                dpP0.Y = CfWaistPt.Y + 0.25
                                CircleMarking(dpP0)
                        End Select
                        ' Centre front edge of the casing. LClosure 2 or 7, or differing drops,
                        ' draw it as a plain line; on a level waist Eight Panel also gets a plain
                        ' line and every other style gets a marking from the waist to SeamAll
                        ' above the top, e.g. top Y 2.5 with SeamAll 0.375 ends at 2.875.
                        Select Case .LClosure
                            Case 2, 7
                                AddLineBP(CfWaistPt, CfTopPt)
                            Case Else
                                If udtSetting.CfDrop <> udtSetting.SsDrop Then
                                    AddLineBP(CfWaistPt, CfTopPt)
                                Else
                                    Select Case udtStyleText.LStyle
                                        Case "Eight Panel"
                                            AddLineBP(CfWaistPt, CfTopPt)
                                        Case Else
                                            dpP1.X = CfTopPt.X
                                            dpP1.Y = CfTopPt.Y + udtSetting.SeamAll
                                            DrawMarkings(CfWaistPt, dpP1)
                                    End Select
                                End If
                        End Select
                    End If
            End Select
        End With
    End Sub


    ''' <summary>
    ''' Back counterpart of DrawSkirtFrontCasing with the angle signs reversed. It does not clear
    ''' FExtension, skips the circle marking, treats LClosure 3 as the closure that draws a plain
    ''' centre back line, and in each branch that records gdBWaistLength it skips Side Panel styles.
    ''' </summary>
    Friend Sub DrawSkirtBackCasing(CbWaistPt As modStructures.Point2d, BSideWaist As modStructures.Point2d, BSideHip As modStructures.Point2d,
                                    iLayer As Integer, iColor As Color)

        With udtStyle
            Select Case .ULength
                Case 1
                    ' Plain back waist line for ULength 1; the side-panel test below decides
                    ' whether the length is recorded.
                    AddLineBP(CbWaistPt, BSideWaist)
                    If udtStyleText.LStyle <> "Side Panel" Then gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
                Case 2
                    If udtStyleText.LStyle = "Side Panel" Then
                        ' BSideWaist is passed as the dart point, so the empire back piece spans
                        ' centre back to the side waist X.
                        EmpireSidePanelBack(CbWaistPt, BSideWaist)
                    Else
                        ' CbWaistPt only supplies the Y that EmpireBack hands to SeparatePieces.
                        EmpireBack(CbWaistPt, iLayer, iColor)
                    End If
                Case Else
                    If udtStyleText.UStyle = "Bikini" Then
                        AddLineBP(CbWaistPt, BSideWaist)
                        If udtStyleText.LStyle <> "Side Panel" Then gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
                    Else
                        ' Same casing heights as the front: WaistbandWidth 1 gives 2 for LWaist 1
                        ' and 1.5 for LWaist 3.
                        Select Case .LWaist
                            Case 1
                                dWaistHeight = udtSetting.WaistbandWidth * 2
                            Case 3
                                dWaistHeight = udtSetting.WaistbandWidth + 0.5
                        End Select

                        ' The back compares CbDrop, not CfDrop, with SsDrop to choose the
                        ' constructed tops over the straight offset.
                        If udtSetting.CbDrop <> udtSetting.SsDrop Then
                            Locate(CbWaistPt, BSideWaist, dWaistHeight, CbTopPt)
                            ' Centre back uses +gdRAngle and the side corner -gdRAngle, the
                            ' reverse of the front pair.
                            LinePt(CbWaistPt, CbTopPt, dWaistHeight, gdRAngle, CbTopPt)
                            Locate(BSideWaist, CbWaistPt, dWaistHeight, SsTopPt)
                            LinePt(BSideWaist, SsTopPt, dWaistHeight, -gdRAngle, SsTopPt)
                            Select Case .LWaist
                                Case 1
                                    LocateMid(BSideWaist, SsTopPt, SsMidPt)
                                    LocateMid(CbWaistPt, CbTopPt, CbMidPt)
                                Case 3
                                    Locate(BSideWaist, SsTopPt, 0.5, SsMidPt)
                                    Locate(CbWaistPt, CbTopPt, 0.5, CbMidPt)
                            End Select
                        Else
                            ' Level back waist: tops straight above the waist corners, e.g.
                            ' CbWaistPt at (-10, 0) with height 2 gives CbTopPt at (-10, 2).
                            SsTopPt.X = BSideWaist.X
                            SsTopPt.Y = BSideWaist.Y + dWaistHeight
                            CbTopPt.X = CbWaistPt.X
                            CbTopPt.Y = CbWaistPt.Y + dWaistHeight
                            Select Case .LWaist
                                Case 1, 3
                                    SsMidPt.X = BSideWaist.X
                                    SsMidPt.Y = BSideWaist.Y + dWaistHeight / 2
                                    CbMidPt.X = CbWaistPt.X
                                    CbMidPt.Y = CbWaistPt.Y + dWaistHeight / 2
                            End Select
                        End If

                        ' As on the front, the waist line is a marking and the casing side and top
                        ' edges are plain lines.
                        DrawMarkings(CbWaistPt, BSideWaist)
                        If udtStyleText.LStyle <> "Side Panel" Then gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
                        AddLineBP(BSideWaist, SsTopPt)
                        AddLineBP(CbTopPt, SsTopPt)
                        ' LWaist 3 draws a second mark 0.5 straight above the waist corners after
                        ' the first mark, without the circle marking the front adds.
                        Select Case .LWaist
                            Case 1
                                DrawMarkings(CbMidPt, SsMidPt)
                            Case 3
                                DrawMarkings(CbMidPt, SsMidPt)
                                SsMidPt.X = BSideWaist.X
                                SsMidPt.Y = BSideWaist.Y + 0.5
                                CbMidPt.X = CbWaistPt.X
                                CbMidPt.Y = CbWaistPt.Y + 0.5
                                DrawMarkings(CbMidPt, SsMidPt)
                        End Select
                        ' LClosure 3, or differing drops, give a plain centre back edge; otherwise
                        ' the level-waist choice depends on the lower style.
                        Select Case .LClosure
                            Case 3
                                AddLineBP(CbWaistPt, CbTopPt)
                            Case Else
                                If udtSetting.CbDrop <> udtSetting.SsDrop Then
                                    AddLineBP(CbWaistPt, CbTopPt)
                                Else
                                    ' Side Panel gets the marking only when the casing top lies
                                    ' exactly at X = -gdBodyWidth, an exact floating-point
                                    ' compare; any other X gets a plain line.
                                    Select Case udtStyleText.LStyle
                                        Case "Side Panel"
                                            If CbTopPt.X = -gdBodyWidth Then
                                                dpP1.X = CbTopPt.X
                                                dpP1.Y = CbTopPt.Y + udtSetting.SeamAll
                                                DrawMarkings(CbWaistPt, dpP1)
                                            Else
                                                AddLineBP(CbWaistPt, CbTopPt)
                                            End If
                                        ' Remaining styles mark from the waist to SeamAll above
                                        ' the top, e.g. top Y 2 plus SeamAll 0.5 ends at Y 2.5.
                                        Case Else
                                            dpP1.X = CbTopPt.X
                                            dpP1.Y = CbTopPt.Y + udtSetting.SeamAll
                                            DrawMarkings(CbWaistPt, dpP1)
                                    End Select
                                End If
                        End Select
                    End If
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Front casing for a gored skirt split at RDart1: the centre panel, centre front to RDart1,
    ''' goes on the layer active at entry and the side panel, RDart1 to side, on layer 109 with
    ''' colLSFront. ULength 1 or 4 and Bikini draw only the two waist segments; ULength 2 hands both
    ''' layer pairs to EmpirePrincessFront. The non-empire branches leave layer 108 and colLFront
    ''' active on return.
    ''' </summary>
    Friend Sub DrawSkirtGoredFrontCasing(ByRef CfWaistPt As modStructures.Point2d, ByRef FSideWaist As modStructures.Point2d, ByRef RDart1 As modStructures.Point2d,
                                         ByRef FSideHip As modStructures.Point2d, iLayer As Long, iColor As Color, iSLayer As Long, iSColor As Color)

        With udtStyle
            Select Case .ULength
                Case 1, 4
                    ' Centre segment on the entry layer, then the side segment on 109, then the
                    ' caller's front layer is put back.
                    AddLineBP(CfWaistPt, RDart1)
                    gActiveCAD.SetLayer(-1, 109)
                    gActiveCAD.SetColor(-1, modLayerConstants.colLSFront)
                    AddLineBP(FSideWaist, RDart1)
                    gActiveCAD.SetLayer(-1, 108)
                    gActiveCAD.SetColor(-1, modLayerConstants.colLFront)
                    ' The recorded length is the straight distance from CfWaistPt to FSideWaist,
                    ' not the sum of the two drawn segments through RDart1.
                    If udtStyleText.LStyle <> "Side Panel" Then gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
                Case 2
                    ' Only CfWaistPt's Y is used by EmpirePrincessFront, as the Y for
                    ' SeparatePieces.
                    EmpirePrincessFront(CfWaistPt, iLayer, iColor, iSLayer, iSColor)
                Case Else
                    If udtStyleText.UStyle = "Bikini" Then
                        AddLineBP(CfWaistPt, RDart1)
                        gActiveCAD.SetLayer(-1, 109)
                        gActiveCAD.SetColor(-1, modLayerConstants.colLSFront)
                        AddLineBP(FSideWaist, RDart1)
                        gActiveCAD.SetLayer(-1, 108)
                        gActiveCAD.SetColor(-1, modLayerConstants.colLFront)
                        If udtStyleText.LStyle <> "Side Panel" Then gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
                    Else
                        ' Casing heights as in DrawSkirtFrontCasing: WaistbandWidth 1.25 gives 2.5
                        ' for LWaist 1 and 1.75 for LWaist 3.
                        Select Case .LWaist
                            Case 1
                                dWaistHeight = udtSetting.WaistbandWidth * 2
                            Case 3
                                dWaistHeight = udtSetting.WaistbandWidth + 0.5
                        End Select

                        If udtSetting.CfDrop <> udtSetting.SsDrop Then
                            Locate(CfWaistPt, FSideWaist, dWaistHeight, CfTopPt)
                            LinePt(CfWaistPt, CfTopPt, dWaistHeight, -gdRAngle, CfTopPt)
                            Locate(FSideWaist, CfWaistPt, dWaistHeight, SsTopPt)
                            LinePt(FSideWaist, SsTopPt, dWaistHeight, gdRAngle, SsTopPt)
                            ' The casing top at the gore line, RDartMidPt, is built from RDart1
                            ' toward CfWaistPt with +gdRAngle, the same direction and sign used
                            ' for the side corner.
                            Locate(RDart1, CfWaistPt, dWaistHeight, RDartMidPt)
                            LinePt(RDart1, RDartMidPt, dWaistHeight, gdRAngle, RDartMidPt)
                            Select Case .LWaist
                                Case 1
                                    LocateMid(FSideWaist, SsTopPt, SsMidPt)
                                    LocateMid(CfWaistPt, CfTopPt, CfMidPt)
                                    ' FMidPt is the gore-line mid point, midpoint for LWaist 1 or
                                    ' 0.5 along for LWaist 3, matching the two outer edges.
                                    LocateMid(RDart1, RDartMidPt, FMidPt)
                                Case 3
                                    Locate(FSideWaist, SsTopPt, 0.5, SsMidPt)
                                    Locate(CfWaistPt, CfTopPt, 0.5, CfMidPt)
                                    Locate(RDart1, RDartMidPt, 0.5, FMidPt)
                            End Select
                        Else
                            SsTopPt.X = FSideWaist.X
                            SsTopPt.Y = FSideWaist.Y + dWaistHeight
                            CfTopPt.X = CfWaistPt.X
                            CfTopPt.Y = CfWaistPt.Y + dWaistHeight
                            ' Level waist: the gore top sits straight above RDart1 by the casing
                            ' height.
                            RDartMidPt.X = RDart1.X
                            RDartMidPt.Y = RDart1.Y + dWaistHeight
                            Select Case .LWaist
                                Case 1
                                    SsMidPt.X = FSideWaist.X
                                    SsMidPt.Y = FSideWaist.Y + dWaistHeight / 2
                                    CfMidPt.X = CfWaistPt.X
                                    CfMidPt.Y = CfWaistPt.Y + dWaistHeight / 2
                                    ' FMidPt takes its X from the gore top but its Y from
                                    ' CfWaistPt plus the offset, so the gore mid mark is level
                                    ' with the centre front mid mark.
                                    FMidPt.X = RDartMidPt.X
                                    FMidPt.Y = CfWaistPt.Y + dWaistHeight / 2
                                Case 3
                                    ' LWaist 3 uses fixed 0.5 offsets here rather than half the
                                    ' height.
                                    SsMidPt.X = FSideWaist.X
                                    SsMidPt.Y = FSideWaist.Y + 0.5
                                    CfMidPt.X = CfWaistPt.X
                                    CfMidPt.Y = CfWaistPt.Y + 0.5
                                    FMidPt.X = RDartMidPt.X
                                    FMidPt.Y = CfWaistPt.Y + 0.5
                            End Select
                        End If

                        ' Centre panel outline: waist marking from centre front to RDart1, gore
                        ' edge up to RDartMidPt, top from CfTopPt to RDartMidPt, then the mid
                        ' mark.
                        DrawMarkings(CfWaistPt, RDart1)
                        gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
                        AddLineBP(RDart1, RDartMidPt)
                        AddLineBP(CfTopPt, RDartMidPt)
                        Select Case .LWaist
                            Case 1, 3
                                DrawMarkings(CfMidPt, FMidPt)
                        End Select
                        ' Only LClosure 2 gives a plain centre front edge on this path; other
                        ' values fall to the drop test, which on a level waist marks up to SeamAll
                        ' above the top.
                        Select Case .LClosure
                            Case 2
                                AddLineBP(CfWaistPt, CfTopPt)
                            Case Else
                                If udtSetting.CfDrop <> udtSetting.SsDrop Then
                                    AddLineBP(CfWaistPt, CfTopPt)
                                Else
                                    dpP1.X = CfTopPt.X
                                    dpP1.Y = CfTopPt.Y + udtSetting.SeamAll
                                    DrawMarkings(CfWaistPt, dpP1)
                                End If
                        End Select

                        ' Side panel on layer 109: its own waist marking, side edge, top, mid mark
                        ' and its own copy of the gore edge, so each layer holds a closed outline
                        ' of four edges.
                        gActiveCAD.SetLayer(-1, 109)
                        gActiveCAD.SetColor(-1, modLayerConstants.colLSFront)
                        DrawMarkings(RDart1, FSideWaist)
                        AddLineBP(FSideWaist, SsTopPt)
                        AddLineBP(SsTopPt, RDartMidPt)
                        Select Case .LWaist
                            Case 1, 3
                                DrawMarkings(SsMidPt, FMidPt)
                        End Select
                        AddLineBP(RDart1, RDartMidPt)
                        ' Restoring 108 and colLFront leaves the caller drawing on the front layer
                        ' again.
                        gActiveCAD.SetLayer(-1, 108)
                        gActiveCAD.SetColor(-1, modLayerConstants.colLFront)
                    End If
            End Select
        End With
    End Sub


    ''' <summary>
    ''' Back counterpart of the gored front, split at LDart1 with the side panel on layer 113 and
    ''' colLSBack, restoring 112 and colLBack afterwards in the non-empire branches. LClosure 3
    ''' gives the plain centre back edge.
    ''' </summary>
    Friend Sub DrawSkirtGoredBackCasing(ByRef CbWaistPt As modStructures.Point2d, ByRef BSideWaist As modStructures.Point2d, ByRef LDart1 As modStructures.Point2d,
                                         ByRef BSideHip As modStructures.Point2d, iLayer As Integer, iColor As Color, iSLayer As Long, iSColor As Color)
        With udtStyle
            Select Case .ULength
                Case 1, 4
                    ' Centre back segment on the entry layer, side segment on 113, then back to
                    ' 112.
                    AddLineBP(CbWaistPt, LDart1)
                    gActiveCAD.SetLayer(-1, 113)
                    gActiveCAD.SetColor(-1, modLayerConstants.colLSBack)
                    AddLineBP(LDart1, BSideWaist)
                    gActiveCAD.SetLayer(-1, 112)
                    gActiveCAD.SetColor(-1, modLayerConstants.colLBack)
                    If udtStyleText.LStyle <> "Side Panel" Then gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
                Case 2
                    ' Only CbWaistPt's Y is used by EmpirePrincessBack.
                    EmpirePrincessBack(CbWaistPt, iLayer, iColor, iSLayer, iSColor)
                Case Else
                    If udtStyleText.UStyle = "Bikini" Then
                        AddLineBP(CbWaistPt, LDart1)
                        gActiveCAD.SetLayer(-1, 113)
                        gActiveCAD.SetColor(-1, modLayerConstants.colLSBack)
                        AddLineBP(LDart1, BSideWaist)
                        gActiveCAD.SetLayer(-1, 112)
                        gActiveCAD.SetColor(-1, modLayerConstants.colLBack)
                        If udtStyleText.LStyle <> "Side Panel" Then gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
                    Else
                        Select Case .LWaist
                            Case 1
                                dWaistHeight = udtSetting.WaistbandWidth * 2
                            Case 3
                                dWaistHeight = udtSetting.WaistbandWidth + 0.5
                        End Select

                        ' Differing centre back and side drops select the constructed tops, with
                        ' angle signs reversed from the front.
                        If udtSetting.CbDrop <> udtSetting.SsDrop Then
                            Locate(CbWaistPt, BSideWaist, dWaistHeight, CbTopPt)
                            LinePt(CbWaistPt, CbTopPt, dWaistHeight, gdRAngle, CbTopPt)
                            Locate(BSideWaist, CbWaistPt, dWaistHeight, SsTopPt)
                            LinePt(BSideWaist, SsTopPt, dWaistHeight, -gdRAngle, SsTopPt)
                            ' LDartMidPt uses -gdRAngle, the same sign as the back side corner,
                            ' since both are built toward CbWaistPt.
                            Locate(LDart1, CbWaistPt, dWaistHeight, LDartMidPt)
                            LinePt(LDart1, LDartMidPt, dWaistHeight, -gdRAngle, LDartMidPt)
                            Select Case .LWaist
                                Case 1
                                    LocateMid(BSideWaist, SsTopPt, SsMidPt)
                                    LocateMid(CbWaistPt, CbTopPt, CbMidPt)
                                    LocateMid(LDart1, LDartMidPt, BMidPt)
                                Case 3
                                    Locate(BSideWaist, SsTopPt, 0.5, SsMidPt)
                                    Locate(CbWaistPt, CbTopPt, 0.5, CbMidPt)
                                    Locate(LDart1, LDartMidPt, 0.5, BMidPt)
                            End Select
                        Else
                            SsTopPt.X = BSideWaist.X
                            SsTopPt.Y = BSideWaist.Y + dWaistHeight
                            CbTopPt.X = CbWaistPt.X
                            CbTopPt.Y = CbWaistPt.Y + dWaistHeight
                            ' Level waist: the gore top sits straight above LDart1 by the casing
                            ' height.
                            LDartMidPt.X = LDart1.X
                            LDartMidPt.Y = LDart1.Y + dWaistHeight
                            Select Case .LWaist
                                Case 1
                                    SsMidPt.X = BSideWaist.X
                                    SsMidPt.Y = BSideWaist.Y + dWaistHeight / 2
                                    CbMidPt.X = CbWaistPt.X
                                    CbMidPt.Y = CbWaistPt.Y + dWaistHeight / 2
                                    ' BMidPt keeps the gore X but the centre back Y plus the
                                    ' offset, level with CbMidPt.
                                    BMidPt.X = LDartMidPt.X
                                    BMidPt.Y = CbWaistPt.Y + dWaistHeight / 2
                                Case 3
                                    SsMidPt.X = BSideWaist.X
                                    SsMidPt.Y = BSideWaist.Y + 0.5
                                    CbMidPt.X = CbWaistPt.X
                                    CbMidPt.Y = CbWaistPt.Y + 0.5
                                    BMidPt.X = LDartMidPt.X
                                    BMidPt.Y = CbWaistPt.Y + 0.5
                            End Select
                        End If

                        ' Centre back panel outline: waist marking, gore edge, top and mid mark.
                        DrawMarkings(CbWaistPt, LDart1)
                        gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
                        AddLineBP(LDart1, LDartMidPt)
                        AddLineBP(CbTopPt, LDartMidPt)
                        Select Case .LWaist
                            Case 1, 3
                                DrawMarkings(CbMidPt, BMidPt)
                        End Select
                        ' LClosure 3 or differing drops give a plain centre back edge; otherwise a
                        ' marking to SeamAll above the top.
                        Select Case .LClosure
                            Case 3
                                AddLineBP(CbWaistPt, CbTopPt)
                            Case Else
                                If udtSetting.CbDrop <> udtSetting.SsDrop Then
                                    AddLineBP(CbWaistPt, CbTopPt)
                                Else
                                    dpP1.X = CbTopPt.X
                                    dpP1.Y = CbTopPt.Y + udtSetting.SeamAll
                                    DrawMarkings(CbWaistPt, dpP1)
                                End If
                        End Select

                        ' Side panel on layer 113 with its own copy of the gore edge so the panel
                        ' is closed on its layer.
                        gActiveCAD.SetLayer(-1, 113)
                        gActiveCAD.SetColor(-1, modLayerConstants.colLSBack)
                        DrawMarkings(LDart1, BSideWaist)
                        AddLineBP(BSideWaist, SsTopPt)
                        AddLineBP(SsTopPt, LDartMidPt)
                        Select Case .LWaist
                            Case 1, 3
                                DrawMarkings(SsMidPt, BMidPt)
                        End Select
                        AddLineBP(LDart1, LDartMidPt)
                        gActiveCAD.SetLayer(-1, 112)
                        gActiveCAD.SetColor(-1, modLayerConstants.colLBack)
                    End If
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Three-panel front casing with gore lines at RDart1 and RDart2, drawn without any ULength or
    ''' upper style check: centre panel on the active layer, middle panel on 109, side panel on 110,
    ''' then 108 restored. Each panel repeats the gore edges it shares with its neighbour, so every
    ''' layer holds a closed outline.
    ''' </summary>
    Friend Sub DrawSkirtTenGoredFrontCasing(ByRef CfWaistPt As modStructures.Point2d, ByRef FSideWaist As modStructures.Point2d, ByRef RDart1 As modStructures.Point2d, ByRef RDart2 As modStructures.Point2d, ByRef FSideHip As modStructures.Point2d)

        With udtStyle
            ' LWaist 1 gives WaistbandWidth times 2 and 3 gives WaistbandWidth plus 0.5; other
            ' values keep the previous height.
            Select Case .LWaist
                Case 1
                    dWaistHeight = udtSetting.WaistbandWidth * 2
                Case 3
                    dWaistHeight = udtSetting.WaistbandWidth + 0.5
            End Select

            If udtSetting.CfDrop <> udtSetting.SsDrop Then
                Locate(CfWaistPt, FSideWaist, dWaistHeight, CfTopPt)
                LinePt(CfWaistPt, CfTopPt, dWaistHeight, -gdRAngle, CfTopPt)
                Locate(FSideWaist, CfWaistPt, dWaistHeight, SsTopPt)
                LinePt(FSideWaist, SsTopPt, dWaistHeight, gdRAngle, SsTopPt)
                Locate(RDart1, CfWaistPt, dWaistHeight, RDartMidPt)
                LinePt(RDart1, RDartMidPt, dWaistHeight, gdRAngle, RDartMidPt)
                ' The second gore top, RDart2MidPt, uses the same construction as the first: from
                ' RDart2 toward CfWaistPt with +gdRAngle.
                Locate(RDart2, CfWaistPt, dWaistHeight, RDart2MidPt)
                LinePt(RDart2, RDart2MidPt, dWaistHeight, gdRAngle, RDart2MidPt)
                Select Case .LWaist
                    Case 1
                        LocateMid(FSideWaist, SsTopPt, SsMidPt)
                        LocateMid(CfWaistPt, CfTopPt, CfMidPt)
                        LocateMid(RDart1, RDartMidPt, FMidPt)
                        ' FMid2Pt is the mid-height point on the second gore line, midpoint for
                        ' LWaist 1 or 0.5 along for LWaist 3.
                        LocateMid(RDart2, RDart2MidPt, FMid2Pt)
                    Case 3
                        Locate(FSideWaist, SsTopPt, 0.5, SsMidPt)
                        Locate(CfWaistPt, CfTopPt, 0.5, CfMidPt)
                        Locate(RDart1, RDartMidPt, 0.5, FMidPt)
                        Locate(RDart2, RDart2MidPt, 0.5, FMid2Pt)
                End Select
            Else
                SsTopPt.X = FSideWaist.X
                SsTopPt.Y = FSideWaist.Y + dWaistHeight
                CfTopPt.X = CfWaistPt.X
                CfTopPt.Y = CfWaistPt.Y + dWaistHeight
                ' Level waist: both gore tops sit straight above their gore points.
                RDartMidPt.X = RDart1.X
                RDartMidPt.Y = RDart1.Y + dWaistHeight
                RDart2MidPt.X = RDart2.X
                RDart2MidPt.Y = RDart2.Y + dWaistHeight
                Select Case .LWaist
                    Case 1
                        SsMidPt.X = FSideWaist.X
                        SsMidPt.Y = FSideWaist.Y + dWaistHeight / 2
                        CfMidPt.X = CfWaistPt.X
                        CfMidPt.Y = CfWaistPt.Y + dWaistHeight / 2
                        FMidPt.X = RDartMidPt.X
                        FMidPt.Y = CfWaistPt.Y + dWaistHeight / 2
                        ' Both gore mid points take centre front's Y plus the offset, keeping the
                        ' mid marks level across all three panels.
                        FMid2Pt.X = RDart2MidPt.X
                        FMid2Pt.Y = CfWaistPt.Y + dWaistHeight / 2
                    Case 3
                        SsMidPt.X = FSideWaist.X
                        SsMidPt.Y = FSideWaist.Y + 0.5
                        CfMidPt.X = CfWaistPt.X
                        CfMidPt.Y = CfWaistPt.Y + 0.5
                        FMidPt.X = RDartMidPt.X
                        FMidPt.Y = CfWaistPt.Y + 0.5
                        FMid2Pt.X = RDart2MidPt.X
                        FMid2Pt.Y = CfWaistPt.Y + 0.5
                End Select
            End If

            ' Centre panel: waist marking to RDart1, gore edge, top and mid mark.
            DrawMarkings(CfWaistPt, RDart1)
            gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
            AddLineBP(RDart1, RDartMidPt)
            AddLineBP(CfTopPt, RDartMidPt)
            Select Case .LWaist
                Case 1, 3
                    DrawMarkings(CfMidPt, FMidPt)
            End Select
            ' LClosure 2 or differing drops give a plain centre front edge; otherwise a marking up
            ' to SeamAll above the top.
            Select Case .LClosure
                Case 2
                    AddLineBP(CfWaistPt, CfTopPt)
                Case Else
                    If udtSetting.CfDrop <> udtSetting.SsDrop Then
                        AddLineBP(CfWaistPt, CfTopPt)
                    Else
                        dpP1.X = CfTopPt.X
                        dpP1.Y = CfTopPt.Y + udtSetting.SeamAll
                        DrawMarkings(CfWaistPt, dpP1)
                    End If
            End Select

            ' Middle panel on 109: waist marking between the gores, both gore edges and the top
            ' between the two gore tops.
            gActiveCAD.SetLayer(-1, 109)
            gActiveCAD.SetColor(-1, modLayerConstants.colLSFront)
            DrawMarkings(RDart1, RDart2)
            AddLineBP(RDart1, RDartMidPt)
            AddLineBP(RDartMidPt, RDart2MidPt)
            Select Case .LWaist
                Case 1, 3
                    DrawMarkings(FMidPt, FMid2Pt)
            End Select
            AddLineBP(RDart2, RDart2MidPt)
            ' Side panel on 110: waist marking from the second gore to the side, side edge, top
            ' and a copy of the second gore edge.
            gActiveCAD.SetLayer(-1, 110)
            gActiveCAD.SetColor(-1, modLayerConstants.colLSSFront)
            DrawMarkings(RDart2, FSideWaist)
            AddLineBP(FSideWaist, SsTopPt)
            AddLineBP(SsTopPt, RDart2MidPt)
            Select Case .LWaist
                Case 1, 3
                    DrawMarkings(SsMidPt, FMid2Pt)
            End Select
            AddLineBP(RDart2, RDart2MidPt)
            ' Restoring 108 leaves the caller on the front layer.
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, modLayerConstants.colLFront)
        End With
    End Sub

    ''' <summary>
    ''' Back three-panel casing with gores at LDart1 and LDart2: centre back panel on the active
    ''' layer, middle panel on 113, side panel on 114, then 112 restored. Like the front, each panel
    ''' carries its own copies of shared gore edges.
    ''' </summary>
    Friend Sub DrawSkirtTenGoredBackCasing(ByRef CbWaistPt As modStructures.Point2d, ByRef BSideWaist As modStructures.Point2d, ByRef LDart1 As modStructures.Point2d, ByRef LDart2 As modStructures.Point2d, ByRef BSideHip As modStructures.Point2d)

        With udtStyle
            Select Case .LWaist
                Case 1
                    dWaistHeight = udtSetting.WaistbandWidth * 2
                Case 3
                    dWaistHeight = udtSetting.WaistbandWidth + 0.5
            End Select

            ' Differing centre back and side drops select the constructed tops with the back's
            ' angle signs.
            If udtSetting.CbDrop <> udtSetting.SsDrop Then
                Locate(CbWaistPt, BSideWaist, dWaistHeight, CbTopPt)
                LinePt(CbWaistPt, CbTopPt, dWaistHeight, gdRAngle, CbTopPt)
                Locate(BSideWaist, CbWaistPt, dWaistHeight, SsTopPt)
                LinePt(BSideWaist, SsTopPt, dWaistHeight, -gdRAngle, SsTopPt)
                Locate(LDart1, CbWaistPt, dWaistHeight, LDartMidPt)
                LinePt(LDart1, LDartMidPt, dWaistHeight, -gdRAngle, LDartMidPt)
                ' LDart2MidPt is built from LDart2 toward CbWaistPt with -gdRAngle, like the first
                ' back gore.
                Locate(LDart2, CbWaistPt, dWaistHeight, LDart2MidPt)
                LinePt(LDart2, LDart2MidPt, dWaistHeight, -gdRAngle, LDart2MidPt)
                Select Case .LWaist
                    Case 1
                        LocateMid(BSideWaist, SsTopPt, SsMidPt)
                        LocateMid(CbWaistPt, CbTopPt, CbMidPt)
                        LocateMid(LDart1, LDartMidPt, BMidPt)
                        LocateMid(LDart2, LDart2MidPt, BMid2Pt)
                    Case 3
                        Locate(BSideWaist, SsTopPt, 0.5, SsMidPt)
                        Locate(CbWaistPt, CbTopPt, 0.5, CbMidPt)
                        Locate(LDart1, LDartMidPt, 0.5, BMidPt)
                        Locate(LDart2, LDart2MidPt, 0.5, BMid2Pt)
                End Select
            Else
                SsTopPt.X = BSideWaist.X
                SsTopPt.Y = BSideWaist.Y + dWaistHeight
                CbTopPt.X = CbWaistPt.X
                CbTopPt.Y = CbWaistPt.Y + dWaistHeight
                ' Level waist: gore tops sit straight above the gore points.
                LDartMidPt.X = LDart1.X
                LDartMidPt.Y = LDart1.Y + dWaistHeight
                LDart2MidPt.X = LDart2.X
                LDart2MidPt.Y = LDart2.Y + dWaistHeight
                Select Case .LWaist
                    Case 1
                        SsMidPt.X = BSideWaist.X
                        SsMidPt.Y = BSideWaist.Y + dWaistHeight / 2
                        CbMidPt.X = CbWaistPt.X
                        CbMidPt.Y = CbWaistPt.Y + dWaistHeight / 2
                        ' Back gore mid points keep their gore X and take centre back's Y plus the
                        ' offset.
                        BMidPt.X = LDartMidPt.X
                        BMidPt.Y = CbWaistPt.Y + dWaistHeight / 2
                        BMid2Pt.X = LDart2MidPt.X
                        BMid2Pt.Y = CbWaistPt.Y + dWaistHeight / 2
                    Case 3
                        SsMidPt.X = BSideWaist.X
                        SsMidPt.Y = BSideWaist.Y + 0.5
                        CbMidPt.X = CbWaistPt.X
                        CbMidPt.Y = CbWaistPt.Y + 0.5
                        BMidPt.X = LDartMidPt.X
                        BMidPt.Y = CbWaistPt.Y + 0.5
                        BMid2Pt.X = LDart2MidPt.X
                        BMid2Pt.Y = CbWaistPt.Y + 0.5
                End Select
            End If

            ' Centre back panel: waist marking to LDart1, gore edge, top and mid mark.
            DrawMarkings(CbWaistPt, LDart1)
            gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
            AddLineBP(LDart1, LDartMidPt)
            AddLineBP(CbTopPt, LDartMidPt)
            Select Case .LWaist
                Case 1, 3
                    DrawMarkings(CbMidPt, BMidPt)
            End Select
            ' LClosure 3 or differing drops give a plain centre back edge; otherwise a marking to
            ' SeamAll above the top.
            Select Case .LClosure
                Case 3
                    AddLineBP(CbWaistPt, CbTopPt)
                Case Else
                    If udtSetting.CbDrop <> udtSetting.SsDrop Then
                        AddLineBP(CbWaistPt, CbTopPt)
                    Else
                        dpP1.X = CbTopPt.X
                        dpP1.Y = CbTopPt.Y + udtSetting.SeamAll
                        DrawMarkings(CbWaistPt, dpP1)
                    End If
            End Select

            ' Middle panel on 113 between the two gore lines, with both gore edges and its own
            ' top.
            gActiveCAD.SetLayer(-1, 113)
            gActiveCAD.SetColor(-1, modLayerConstants.colLSBack)
            DrawMarkings(LDart1, LDart2)
            AddLineBP(LDart2, LDart2MidPt)
            AddLineBP(LDart2MidPt, LDartMidPt)
            Select Case .LWaist
                Case 1, 3
                    DrawMarkings(BMidPt, BMid2Pt)
            End Select
            AddLineBP(LDart1, LDartMidPt)
            ' Side panel on 114 from the second gore to the side seam.
            gActiveCAD.SetLayer(-1, 114)
            gActiveCAD.SetColor(-1, modLayerConstants.colLSSBack)
            DrawMarkings(LDart2, BSideWaist)
            AddLineBP(BSideWaist, SsTopPt)
            AddLineBP(SsTopPt, LDart2MidPt)
            Select Case .LWaist
                Case 1, 3
                    DrawMarkings(SsMidPt, BMid2Pt)
            End Select
            AddLineBP(LDart2, LDart2MidPt)
            gActiveCAD.SetLayer(-1, 112)
            gActiveCAD.SetColor(-1, modLayerConstants.colLBack)
        End With
    End Sub

    ''' <summary>
    ''' Pants front waist finish. For giGarmentType 11 only ULength 1 or 4 (plain waist line) and 2
    ''' (empire piece on layer 108) draw anything; other ULength values draw nothing. Every other
    ''' garment type gets a full fold-over casing whose centre front edge is always a plain line.
    ''' </summary>
    Friend Sub DrawPantsFrontCasing(ByRef CfWaistPt As modStructures.Point2d, ByRef FSideWaist As modStructures.Point2d, ByRef FSideHip As modStructures.Point2d)

        If giGarmentType = 11 Then
            With udtStyle
                Select Case .ULength
                    Case 1, 4
                        AddLineBP(CfWaistPt, FSideWaist)
                        If udtStyleText.LStyle <> "Side Panel" Then gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
                    Case 2
                        If udtStyleText.LStyle = "Side Panel" Then
                            EmpireSidePanelFront(CfWaistPt, FSideWaist)
                        Else
                            ' Fixed layer 108 and colLFront are passed here instead of
                            ' caller-supplied values.
                            EmpireFront(CfWaistPt, 108, modLayerConstants.colLFront)
                        End If
                End Select
            End With
        Else
            ' FExtension is zeroed so the straight-case CfMidPt sits above CfWaistPt.
            FExtension = 0
            gdFHemlineExt = 0

            With udtStyle
                Select Case .LWaist
                    Case 1
                        dWaistHeight = udtSetting.WaistbandWidth * 2
                    Case 3
                        dWaistHeight = udtSetting.WaistbandWidth + 0.5
                End Select

                ' Palazzo forces the constructed tops even when the drops are equal.
                If (udtSetting.CfDrop <> udtSetting.SsDrop) Or (udtStyleText.LStyle = "Palazzo") Then
                    Locate(CfWaistPt, FSideWaist, dWaistHeight, CfTopPt)
                    LinePt(CfWaistPt, CfTopPt, dWaistHeight, -gdRAngle, CfTopPt)
                    Locate(FSideWaist, CfWaistPt, dWaistHeight, SsTopPt)
                    LinePt(FSideWaist, SsTopPt, dWaistHeight, gdRAngle, SsTopPt)
                    Select Case .LWaist
                        Case 1
                            LocateMid(FSideWaist, SsTopPt, SsMidPt)
                            LocateMid(CfWaistPt, CfTopPt, CfMidPt)
                        Case 3
                            Locate(FSideWaist, SsTopPt, 0.5, SsMidPt)
                            Locate(CfWaistPt, CfTopPt, 0.5, CfMidPt)
                    End Select
                Else
                    SsTopPt.X = FSideWaist.X
                    SsTopPt.Y = FSideWaist.Y + dWaistHeight
                    CfTopPt.X = CfWaistPt.X
                    CfTopPt.Y = CfWaistPt.Y + dWaistHeight
                    Select Case .LWaist
                        Case 1
                            SsMidPt.X = FSideWaist.X
                            SsMidPt.Y = FSideWaist.Y + dWaistHeight / 2
                            ' With FExtension just zeroed, this X equals CfWaistPt.X.
                            CfMidPt.X = CfWaistPt.X + FExtension
                            CfMidPt.Y = CfWaistPt.Y + dWaistHeight / 2
                        ' LWaist 3 places its mid marks 0.5 above the waist rather than at half
                        ' height.
                        Case 3
                            SsMidPt.X = FSideWaist.X
                            SsMidPt.Y = FSideWaist.Y + 0.5
                            CfMidPt.X = CfWaistPt.X
                            CfMidPt.Y = CfWaistPt.Y + 0.5
                    End Select
                End If

                ' Waist line as a marking; gdFWaistLength is recorded regardless of lower style on
                ' this path.
                DrawMarkings(CfWaistPt, FSideWaist)
                gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
                ' No Ss Boyfriend leaves the casing without its side edge line; the top edge is
                ' still drawn.
                If udtStyleText.LStyle <> "No Ss Boyfriend" Then AddLineBP(FSideWaist, SsTopPt)
                AddLineBP(CfTopPt, SsTopPt)
                Select Case .LWaist
                    Case 1, 3
                        DrawMarkings(CfMidPt, SsMidPt)
                End Select
                ' Centre front edge of the casing is always a plain line for pants.
                AddLineBP(CfWaistPt, CfTopPt)
            End With
        End If
    End Sub

    ''' <summary>
    ''' Pants back waist finish, mirroring DrawPantsFrontCasing: garment type 11 draws only the
    ''' plain or empire back, other types a full casing with a plain centre back edge.
    ''' </summary>
    Friend Sub DrawPantsBackCasing(ByRef CbWaistPt As modStructures.Point2d, ByRef BSideWaist As modStructures.Point2d, ByRef BSideHip As modStructures.Point2d)

        If giGarmentType = 11 Then
            With udtStyle
                Select Case .ULength
                    Case 1, 4
                        AddLineBP(CbWaistPt, BSideWaist)
                        If udtStyleText.LStyle <> "Side Panel" Then gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
                    Case 2
                        If udtStyleText.LStyle = "Side Panel" Then
                            EmpireSidePanelBack(CbWaistPt, BSideWaist)
                        Else
                            ' Fixed layer 112 and colLBack are passed to the empire back piece.
                            EmpireBack(CbWaistPt, 112, modLayerConstants.colLBack)
                        End If
                End Select
            End With
        Else
            With udtStyle
                Select Case .LWaist
                    Case 1
                        dWaistHeight = udtSetting.WaistbandWidth * 2
                    Case 3
                        dWaistHeight = udtSetting.WaistbandWidth + 0.5
                End Select

                ' WildCut and Palazzo both force the constructed tops on the back, in addition to
                ' differing centre back and side drops.
                If (udtSetting.CbDrop <> udtSetting.SsDrop) Or .WildCut Or (udtStyleText.LStyle = "Palazzo") Then
                    Locate(CbWaistPt, BSideWaist, dWaistHeight, CbTopPt)
                    LinePt(CbWaistPt, CbTopPt, dWaistHeight, gdRAngle, CbTopPt)
                    Locate(BSideWaist, CbWaistPt, dWaistHeight, SsTopPt)
                    LinePt(BSideWaist, SsTopPt, dWaistHeight, -gdRAngle, SsTopPt)
                    Select Case .LWaist
                        Case 1
                            LocateMid(BSideWaist, SsTopPt, SsMidPt)
                            LocateMid(CbWaistPt, CbTopPt, CbMidPt)
                        Case 3
                            Locate(BSideWaist, SsTopPt, 0.5, SsMidPt)
                            Locate(CbWaistPt, CbTopPt, 0.5, CbMidPt)
                    End Select
                Else
                    ' Level waist: tops straight above the waist corners by the casing height.
                    SsTopPt.X = BSideWaist.X
                    SsTopPt.Y = BSideWaist.Y + dWaistHeight
                    CbTopPt.X = CbWaistPt.X
                    CbTopPt.Y = CbWaistPt.Y + dWaistHeight
                    Select Case .LWaist
                        Case 1
                            SsMidPt.X = BSideWaist.X
                            SsMidPt.Y = BSideWaist.Y + dWaistHeight / 2
                            CbMidPt.X = CbWaistPt.X
                            CbMidPt.Y = CbWaistPt.Y + dWaistHeight / 2
                        Case 3
                            SsMidPt.X = BSideWaist.X
                            SsMidPt.Y = BSideWaist.Y + 0.5
                            CbMidPt.X = CbWaistPt.X
                            CbMidPt.Y = CbWaistPt.Y + 0.5
                    End Select
                End If

                DrawMarkings(CbWaistPt, BSideWaist)
                ' Side Panel styles leave gdBWaistLength at its previous value.
                If udtStyleText.LStyle <> "Side Panel" Then gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
                ' No Ss Boyfriend omits the casing's side edge.
                If udtStyleText.LStyle <> "No Ss Boyfriend" Then AddLineBP(BSideWaist, SsTopPt)
                AddLineBP(CbTopPt, SsTopPt)
                Select Case .LWaist
                    Case 1, 3
                        DrawMarkings(CbMidPt, SsMidPt)
                End Select
                AddLineBP(CbWaistPt, CbTopPt)
            End With
        End If
    End Sub

    ''' <summary>
    ''' Gored pants front casing split at RDart1. Garment type 11 draws only the plain two-segment
    ''' waist for ULength 1 or 4 or the empire princess front for 2; other types get the gored
    ''' casing with centre panel on the active layer and side panel on 109, then 108 restored. There
    ''' is no Bikini or closure check, and the centre front edge is always plain.
    ''' </summary>
    Friend Sub DrawPantsGoredFrontCasing(ByRef CfWaistPt As modStructures.Point2d, ByRef FSideWaist As modStructures.Point2d, ByRef RDart1 As modStructures.Point2d, LDart1 As modStructures.Point2d, ByRef FSideHip As modStructures.Point2d)

        If giGarmentType = 11 Then
            With udtStyle
                Select Case .ULength
                    Case 1, 4
                        AddLineBP(CfWaistPt, RDart1)
                        gActiveCAD.SetLayer(-1, 109)
                        gActiveCAD.SetColor(-1, modLayerConstants.colLSFront)
                        AddLineBP(FSideWaist, RDart1)
                        gActiveCAD.SetLayer(-1, 108)
                        gActiveCAD.SetColor(-1, modLayerConstants.colLFront)
                        If udtStyleText.LStyle <> "Side Panel" Then gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
                    Case 2
                        ' Fixed layer pairs 108/colLFront and 109/colLSFront are passed for the
                        ' centre and side panels.
                        EmpirePrincessFront(CfWaistPt, 108, modLayerConstants.colLFront, 109, modLayerConstants.colLSFront)
                End Select
            End With
        Else
            With udtStyle
                Select Case .LWaist
                    Case 1
                        dWaistHeight = udtSetting.WaistbandWidth * 2
                    Case 3
                        dWaistHeight = udtSetting.WaistbandWidth + 0.5
                End Select

                ' Only differing centre front and side drops select the constructed tops here;
                ' Palazzo is not checked on the gored front.
                If udtSetting.CfDrop <> udtSetting.SsDrop Then
                    Locate(CfWaistPt, FSideWaist, dWaistHeight, CfTopPt)
                    LinePt(CfWaistPt, CfTopPt, dWaistHeight, -gdRAngle, CfTopPt)
                    Locate(FSideWaist, CfWaistPt, dWaistHeight, SsTopPt)
                    LinePt(FSideWaist, SsTopPt, dWaistHeight, gdRAngle, SsTopPt)
                    ' Gore top from RDart1 toward CfWaistPt with +gdRAngle.
                    Locate(RDart1, CfWaistPt, dWaistHeight, RDartMidPt)
                    LinePt(RDart1, RDartMidPt, dWaistHeight, gdRAngle, RDartMidPt)
                    Select Case .LWaist
                        Case 1
                            LocateMid(FSideWaist, SsTopPt, SsMidPt)
                            LocateMid(CfWaistPt, CfTopPt, CfMidPt)
                            LocateMid(RDart1, RDartMidPt, FMidPt)
                        Case 3
                            Locate(FSideWaist, SsTopPt, 0.5, SsMidPt)
                            Locate(CfWaistPt, CfTopPt, 0.5, CfMidPt)
                            Locate(RDart1, RDartMidPt, 0.5, FMidPt)
                    End Select
                Else
                    SsTopPt.X = FSideWaist.X
                    SsTopPt.Y = FSideWaist.Y + dWaistHeight
                    CfTopPt.X = CfWaistPt.X
                    CfTopPt.Y = CfWaistPt.Y + dWaistHeight
                    ' Level waist: gore top straight above RDart1.
                    RDartMidPt.X = RDart1.X
                    RDartMidPt.Y = RDart1.Y + dWaistHeight
                    Select Case .LWaist
                        Case 1
                            SsMidPt.X = FSideWaist.X
                            SsMidPt.Y = FSideWaist.Y + dWaistHeight / 2
                            CfMidPt.X = CfWaistPt.X
                            CfMidPt.Y = CfWaistPt.Y + dWaistHeight / 2
                            ' Gore mid point keeps RDart1's X and centre front's Y plus the
                            ' offset.
                            FMidPt.X = RDartMidPt.X
                            FMidPt.Y = CfWaistPt.Y + dWaistHeight / 2
                        Case 3
                            SsMidPt.X = FSideWaist.X
                            SsMidPt.Y = FSideWaist.Y + 0.5
                            CfMidPt.X = CfWaistPt.X
                            CfMidPt.Y = CfWaistPt.Y + 0.5
                            FMidPt.X = RDartMidPt.X
                            FMidPt.Y = CfWaistPt.Y + 0.5
                    End Select
                End If

                ' Centre panel outline with its waist marking, gore edge, top and mid mark.
                DrawMarkings(CfWaistPt, RDart1)
                gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
                AddLineBP(RDart1, RDartMidPt)
                AddLineBP(CfTopPt, RDartMidPt)
                Select Case .LWaist
                    Case 1, 3
                        DrawMarkings(CfMidPt, FMidPt)
                End Select
                ' Centre front casing edge is always plain here.
                AddLineBP(CfWaistPt, CfTopPt)

                ' Side panel on 109 with its own copy of the gore edge.
                gActiveCAD.SetLayer(-1, 109)
                gActiveCAD.SetColor(-1, modLayerConstants.colLSFront)
                DrawMarkings(RDart1, FSideWaist)
                AddLineBP(FSideWaist, SsTopPt)
                AddLineBP(SsTopPt, RDartMidPt)
                Select Case .LWaist
                    Case 1, 3
                        DrawMarkings(SsMidPt, FMidPt)
                End Select
                AddLineBP(RDart1, RDartMidPt)
                gActiveCAD.SetLayer(-1, 108)
                gActiveCAD.SetColor(-1, modLayerConstants.colLFront)
            End With
        End If
    End Sub


    ''' <summary>
    ''' Gored pants back casing split at LDart1; garment type 11 draws only the plain or empire
    ''' princess back, other types the gored casing with side panel on 113, then 112 restored.
    ''' </summary>
    Friend Sub DrawPantsGoredBackCasing(ByRef CbWaistPt As modStructures.Point2d, ByRef BSideWaist As modStructures.Point2d, ByRef LDart1 As modStructures.Point2d, RDart1 As modStructures.Point2d, ByRef BSideHip As modStructures.Point2d)

        If giGarmentType = 11 Then
            With udtStyle
                Select Case .ULength
                    Case 1, 4
                        AddLineBP(CbWaistPt, LDart1)
                        gActiveCAD.SetLayer(-1, 113)
                        gActiveCAD.SetColor(-1, modLayerConstants.colLSBack)
                        AddLineBP(LDart1, BSideWaist)
                        gActiveCAD.SetLayer(-1, 112)
                        gActiveCAD.SetColor(-1, modLayerConstants.colLBack)
                        If udtStyleText.LStyle <> "Side Panel" Then gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
                    Case 2
                        ' Fixed layer pairs 112/colLBack and 113/colLSBack are passed.
                        EmpirePrincessBack(CbWaistPt, 112, modLayerConstants.colLBack, 113, modLayerConstants.colLSBack)
                End Select
            End With
        Else
            With udtStyle
                Select Case .LWaist
                    Case 1
                        dWaistHeight = udtSetting.WaistbandWidth * 2
                    Case 3
                        dWaistHeight = udtSetting.WaistbandWidth + 0.5
                End Select

                ' WildCut forces the constructed tops in addition to differing drops.
                If (udtSetting.CbDrop <> udtSetting.SsDrop) Or .WildCut Then
                    Locate(CbWaistPt, BSideWaist, dWaistHeight, CbTopPt)
                    LinePt(CbWaistPt, CbTopPt, dWaistHeight, gdRAngle, CbTopPt)
                    Locate(BSideWaist, CbWaistPt, dWaistHeight, SsTopPt)
                    LinePt(BSideWaist, SsTopPt, dWaistHeight, -gdRAngle, SsTopPt)
                    ' Back gore top from LDart1 toward CbWaistPt with -gdRAngle.
                    Locate(LDart1, CbWaistPt, dWaistHeight, LDartMidPt)
                    LinePt(LDart1, LDartMidPt, dWaistHeight, -gdRAngle, LDartMidPt)
                    Select Case .LWaist
                        Case 1
                            LocateMid(BSideWaist, SsTopPt, SsMidPt)
                            LocateMid(CbWaistPt, CbTopPt, CbMidPt)
                            LocateMid(LDart1, LDartMidPt, BMidPt)
                        Case 3
                            Locate(BSideWaist, SsTopPt, 0.5, SsMidPt)
                            Locate(CbWaistPt, CbTopPt, 0.5, CbMidPt)
                            Locate(LDart1, LDartMidPt, 0.5, BMidPt)
                    End Select
                Else
                    SsTopPt.X = BSideWaist.X
                    SsTopPt.Y = BSideWaist.Y + dWaistHeight
                    CbTopPt.X = CbWaistPt.X
                    CbTopPt.Y = CbWaistPt.Y + dWaistHeight
                    ' Level waist: gore top straight above LDart1.
                    LDartMidPt.X = LDart1.X
                    LDartMidPt.Y = LDart1.Y + dWaistHeight
                    Select Case .LWaist
                        Case 1
                            SsMidPt.X = BSideWaist.X
                            SsMidPt.Y = BSideWaist.Y + dWaistHeight / 2
                            CbMidPt.X = CbWaistPt.X
                            CbMidPt.Y = CbWaistPt.Y + dWaistHeight / 2
                            BMidPt.X = LDartMidPt.X
                            BMidPt.Y = CbWaistPt.Y + dWaistHeight / 2
                        Case 3
                            SsMidPt.X = BSideWaist.X
                            SsMidPt.Y = BSideWaist.Y + 0.5
                            CbMidPt.X = CbWaistPt.X
                            CbMidPt.Y = CbWaistPt.Y + 0.5
                            BMidPt.X = LDartMidPt.X
                            BMidPt.Y = CbWaistPt.Y + 0.5
                    End Select
                End If

                ' Centre back panel outline and mid mark, with a plain centre back edge after it.
                DrawMarkings(CbWaistPt, LDart1)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
                AddLineBP(LDart1, LDartMidPt)
                AddLineBP(CbTopPt, LDartMidPt)
                Select Case .LWaist
                    Case 1, 3
                        DrawMarkings(CbMidPt, BMidPt)
                End Select
                AddLineBP(CbWaistPt, CbTopPt)

                ' Side panel on 113 from LDart1 to the side waist, closed with its own gore edge.
                gActiveCAD.SetLayer(-1, 113)
                gActiveCAD.SetColor(-1, modLayerConstants.colLSBack)
                DrawMarkings(LDart1, BSideWaist)
                AddLineBP(BSideWaist, SsTopPt)
                AddLineBP(SsTopPt, LDartMidPt)
                Select Case .LWaist
                    Case 1, 3
                        DrawMarkings(SsMidPt, BMidPt)
                End Select
                AddLineBP(LDart1, LDartMidPt)
                gActiveCAD.SetLayer(-1, 112)
                gActiveCAD.SetColor(-1, modLayerConstants.colLBack)
            End With
        End If
    End Sub

    ''' <summary>
    ''' Three-panel pants front casing built like DrawSkirtTenGoredFrontCasing, but the middle panel
    ''' goes to layer 110 with colLSSFront and the side panel to 109 with colLSFront, and the centre
    ''' front edge is always plain.
    ''' </summary>
    Friend Sub DrawPantsTenGoredFrontCasing(ByRef CfWaistPt As modStructures.Point2d, ByRef FSideWaist As modStructures.Point2d, ByRef RDart1 As modStructures.Point2d, ByRef RDart2 As modStructures.Point2d, ByRef FSideHip As modStructures.Point2d)

        With udtStyle
            Select Case .LWaist
                Case 1
                    dWaistHeight = udtSetting.WaistbandWidth * 2
                Case 3
                    dWaistHeight = udtSetting.WaistbandWidth + 0.5
            End Select

            ' Only differing centre front and side drops select the constructed tops.
            If udtSetting.CfDrop <> udtSetting.SsDrop Then
                Locate(CfWaistPt, FSideWaist, dWaistHeight, CfTopPt)
                LinePt(CfWaistPt, CfTopPt, dWaistHeight, -gdRAngle, CfTopPt)
                Locate(FSideWaist, CfWaistPt, dWaistHeight, SsTopPt)
                LinePt(FSideWaist, SsTopPt, dWaistHeight, gdRAngle, SsTopPt)
                Locate(RDart1, CfWaistPt, dWaistHeight, RDartMidPt)
                LinePt(RDart1, RDartMidPt, dWaistHeight, gdRAngle, RDartMidPt)
                Locate(RDart2, CfWaistPt, dWaistHeight, RDart2MidPt)
                LinePt(RDart2, RDart2MidPt, dWaistHeight, gdRAngle, RDart2MidPt)
                Select Case .LWaist
                    Case 1
                        LocateMid(FSideWaist, SsTopPt, SsMidPt)
                        LocateMid(CfWaistPt, CfTopPt, CfMidPt)
                        LocateMid(RDart1, RDartMidPt, FMidPt)
                        LocateMid(RDart2, RDart2MidPt, FMid2Pt)
                    Case 3
                        Locate(FSideWaist, SsTopPt, 0.5, SsMidPt)
                        Locate(CfWaistPt, CfTopPt, 0.5, CfMidPt)
                        Locate(RDart1, RDartMidPt, 0.5, FMidPt)
                        Locate(RDart2, RDart2MidPt, 0.5, FMid2Pt)
                End Select
            Else
                SsTopPt.X = FSideWaist.X
                SsTopPt.Y = FSideWaist.Y + dWaistHeight
                CfTopPt.X = CfWaistPt.X
                CfTopPt.Y = CfWaistPt.Y + dWaistHeight
                ' Level waist: both gore tops straight above their gore points.
                RDartMidPt.X = RDart1.X
                RDartMidPt.Y = RDart1.Y + dWaistHeight
                RDart2MidPt.X = RDart2.X
                RDart2MidPt.Y = RDart2.Y + dWaistHeight
                Select Case .LWaist
                    Case 1
                        SsMidPt.X = FSideWaist.X
                        SsMidPt.Y = FSideWaist.Y + dWaistHeight / 2
                        CfMidPt.X = CfWaistPt.X
                        CfMidPt.Y = CfWaistPt.Y + dWaistHeight / 2
                        ' Gore mid points take centre front's Y plus the offset so all mid marks
                        ' stay level.
                        FMidPt.X = RDartMidPt.X
                        FMidPt.Y = CfWaistPt.Y + dWaistHeight / 2
                        FMid2Pt.X = RDart2MidPt.X
                        FMid2Pt.Y = CfWaistPt.Y + dWaistHeight / 2
                    Case 3
                        SsMidPt.X = FSideWaist.X
                        SsMidPt.Y = FSideWaist.Y + 0.5
                        CfMidPt.X = CfWaistPt.X
                        CfMidPt.Y = CfWaistPt.Y + 0.5
                        FMidPt.X = RDartMidPt.X
                        FMidPt.Y = CfWaistPt.Y + 0.5
                        FMid2Pt.X = RDart2MidPt.X
                        FMid2Pt.Y = CfWaistPt.Y + 0.5
                End Select
            End If

            ' Centre panel: waist marking, gore edge, top and mid mark, then the plain centre
            ' front edge.
            DrawMarkings(CfWaistPt, RDart1)
            gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
            AddLineBP(RDart1, RDartMidPt)
            AddLineBP(CfTopPt, RDartMidPt)
            Select Case .LWaist
                Case 1, 3
                    DrawMarkings(CfMidPt, FMidPt)
            End Select
            AddLineBP(CfWaistPt, CfTopPt)

            ' Middle panel between RDart1 and RDart2 on layer 110.
            gActiveCAD.SetLayer(-1, 110)
            gActiveCAD.SetColor(-1, modLayerConstants.colLSSFront)
            DrawMarkings(RDart1, RDart2)
            AddLineBP(RDart1, RDartMidPt)
            AddLineBP(RDartMidPt, RDart2MidPt)
            Select Case .LWaist
                Case 1, 3
                    DrawMarkings(FMidPt, FMid2Pt)
            End Select
            AddLineBP(RDart2, RDart2MidPt)
            ' Side panel from RDart2 to the side waist on layer 109.
            gActiveCAD.SetLayer(-1, 109)
            gActiveCAD.SetColor(-1, modLayerConstants.colLSFront)
            DrawMarkings(RDart2, FSideWaist)
            AddLineBP(FSideWaist, SsTopPt)
            AddLineBP(SsTopPt, RDart2MidPt)
            Select Case .LWaist
                Case 1, 3
                    DrawMarkings(SsMidPt, FMid2Pt)
            End Select
            AddLineBP(RDart2, RDart2MidPt)
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, modLayerConstants.colLFront)
        End With
    End Sub

    ''' <summary>
    ''' Three-panel pants back casing: centre back panel on the active layer, middle panel on 114
    ''' with colLSSBack, side panel on 113 with colLSBack, then 112 restored. WildCut forces the
    ''' constructed tops.
    ''' </summary>
    Friend Sub DrawPantsTenGoredBackCasing(ByRef CbWaistPt As modStructures.Point2d, ByRef BSideWaist As modStructures.Point2d, ByRef LDart1 As modStructures.Point2d, ByRef LDart2 As modStructures.Point2d, ByRef BSideHip As modStructures.Point2d)

        With udtStyle
            Select Case .LWaist
                Case 1
                    dWaistHeight = udtSetting.WaistbandWidth * 2
                Case 3
                    dWaistHeight = udtSetting.WaistbandWidth + 0.5
            End Select

            If (udtSetting.CbDrop <> udtSetting.SsDrop) Or .WildCut Then
                Locate(CbWaistPt, BSideWaist, dWaistHeight, CbTopPt)
                LinePt(CbWaistPt, CbTopPt, dWaistHeight, gdRAngle, CbTopPt)
                Locate(BSideWaist, CbWaistPt, dWaistHeight, SsTopPt)
                LinePt(BSideWaist, SsTopPt, dWaistHeight, -gdRAngle, SsTopPt)
                ' Both back gore tops are built toward CbWaistPt with -gdRAngle.
                Locate(LDart1, CbWaistPt, dWaistHeight, LDartMidPt)
                LinePt(LDart1, LDartMidPt, dWaistHeight, -gdRAngle, LDartMidPt)
                Locate(LDart2, CbWaistPt, dWaistHeight, LDart2MidPt)
                LinePt(LDart2, LDart2MidPt, dWaistHeight, -gdRAngle, LDart2MidPt)
                Select Case .LWaist
                    Case 1
                        LocateMid(BSideWaist, SsTopPt, SsMidPt)
                        LocateMid(CbWaistPt, CbTopPt, CbMidPt)
                        LocateMid(LDart1, LDartMidPt, BMidPt)
                        LocateMid(LDart2, LDart2MidPt, BMid2Pt)
                    Case 3
                        Locate(BSideWaist, SsTopPt, 0.5, SsMidPt)
                        Locate(CbWaistPt, CbTopPt, 0.5, CbMidPt)
                        Locate(LDart1, LDartMidPt, 0.5, BMidPt)
                        Locate(LDart2, LDart2MidPt, 0.5, BMid2Pt)
                End Select
            Else
                SsTopPt.X = BSideWaist.X
                SsTopPt.Y = BSideWaist.Y + dWaistHeight
                CbTopPt.X = CbWaistPt.X
                CbTopPt.Y = CbWaistPt.Y + dWaistHeight
                ' Level waist: gore tops straight above the gore points.
                LDartMidPt.X = LDart1.X
                LDartMidPt.Y = LDart1.Y + dWaistHeight
                LDart2MidPt.X = LDart2.X
                LDart2MidPt.Y = LDart2.Y + dWaistHeight
                Select Case .LWaist
                    Case 1
                        SsMidPt.X = BSideWaist.X
                        SsMidPt.Y = BSideWaist.Y + dWaistHeight / 2
                        CbMidPt.X = CbWaistPt.X
                        CbMidPt.Y = CbWaistPt.Y + dWaistHeight / 2
                        BMidPt.X = LDartMidPt.X
                        BMidPt.Y = CbWaistPt.Y + dWaistHeight / 2
                        BMid2Pt.X = LDart2MidPt.X
                        BMid2Pt.Y = CbWaistPt.Y + dWaistHeight / 2
                    Case 3
                        SsMidPt.X = BSideWaist.X
                        SsMidPt.Y = BSideWaist.Y + 0.5
                        CbMidPt.X = CbWaistPt.X
                        CbMidPt.Y = CbWaistPt.Y + 0.5
                        BMidPt.X = LDartMidPt.X
                        BMidPt.Y = CbWaistPt.Y + 0.5
                        BMid2Pt.X = LDart2MidPt.X
                        BMid2Pt.Y = CbWaistPt.Y + 0.5
                End Select
            End If

            ' Centre back panel outline, mid mark and plain centre back edge.
            DrawMarkings(CbWaistPt, LDart1)
            gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
            AddLineBP(LDart1, LDartMidPt)
            AddLineBP(CbTopPt, LDartMidPt)
            Select Case .LWaist
                Case 1, 3
                    DrawMarkings(CbMidPt, BMidPt)
            End Select
            AddLineBP(CbWaistPt, CbTopPt)

            ' Middle panel between the gores on 114.
            gActiveCAD.SetLayer(-1, 114)
            gActiveCAD.SetColor(-1, modLayerConstants.colLSSBack)
            DrawMarkings(LDart1, LDart2)
            AddLineBP(LDart2, LDart2MidPt)
            AddLineBP(LDart2MidPt, LDartMidPt)
            Select Case .LWaist
                Case 1, 3
                    DrawMarkings(BMidPt, BMid2Pt)
            End Select
            AddLineBP(LDart1, LDartMidPt)
            ' Side panel from LDart2 to the side waist on 113.
            gActiveCAD.SetLayer(-1, 113)
            gActiveCAD.SetColor(-1, modLayerConstants.colLSBack)
            DrawMarkings(LDart2, BSideWaist)
            AddLineBP(BSideWaist, SsTopPt)
            AddLineBP(SsTopPt, LDart2MidPt)
            Select Case .LWaist
                Case 1, 3
                    DrawMarkings(SsMidPt, BMid2Pt)
            End Select
            AddLineBP(LDart2, LDart2MidPt)
            gActiveCAD.SetLayer(-1, 112)
            gActiveCAD.SetColor(-1, modLayerConstants.colLBack)
        End With
    End Sub

    ''' <summary>
    ''' Draws the front waistband as a piece of its own on layer 109: the waist edge is a plain line
    ''' rather than a marking, no waist length is recorded, and the piece is labelled Front
    ''' Waistband through gsPieceName and DrawText.
    ''' </summary>
    Friend Sub DrawDetachedFrontCasing(ByRef CfWaistPt As modStructures.Point2d, ByRef FSideWaist As modStructures.Point2d, ByRef FSideHip As modStructures.Point2d)

        ' The layer is set before any drawing so every line below lands on 109, matching the layer
        ' given to DrawText.
        gActiveCAD.SetLayer(-1, 109)
        gActiveCAD.SetColor(-1, modLayerConstants.colLSFront)
        FExtension = 0

        With udtStyle
            Select Case .LWaist
                Case 1
                    dWaistHeight = udtSetting.WaistbandWidth * 2
                Case 3
                    dWaistHeight = udtSetting.WaistbandWidth + 0.5
            End Select

            ' Differing drops select the constructed tops as in the attached casings.
            If udtSetting.CfDrop <> udtSetting.SsDrop Then
                Locate(CfWaistPt, FSideWaist, dWaistHeight, CfTopPt)
                LinePt(CfWaistPt, CfTopPt, dWaistHeight, -gdRAngle, CfTopPt)
                Locate(FSideWaist, CfWaistPt, dWaistHeight, SsTopPt)
                LinePt(FSideWaist, SsTopPt, dWaistHeight, gdRAngle, SsTopPt)
                Select Case .LWaist
                    Case 1
                        LocateMid(FSideWaist, SsTopPt, SsMidPt)
                        LocateMid(CfWaistPt, CfTopPt, CfMidPt)
                    Case 3
                        Locate(FSideWaist, SsTopPt, 0.5, SsMidPt)
                        Locate(CfWaistPt, CfTopPt, 0.5, CfMidPt)
                End Select
            Else
                SsTopPt.X = FSideWaist.X
                SsTopPt.Y = FSideWaist.Y + dWaistHeight
                CfTopPt.X = CfWaistPt.X
                CfTopPt.Y = CfWaistPt.Y + dWaistHeight
                Select Case .LWaist
                    Case 1
                        SsMidPt.X = FSideWaist.X
                        SsMidPt.Y = FSideWaist.Y + dWaistHeight / 2
                        ' FExtension was zeroed above, so this X equals CfWaistPt.X.
                        CfMidPt.X = CfWaistPt.X + FExtension
                        CfMidPt.Y = CfWaistPt.Y + dWaistHeight / 2
                    Case 3
                        SsMidPt.X = FSideWaist.X
                        SsMidPt.Y = FSideWaist.Y + 0.5
                        CfMidPt.X = CfWaistPt.X
                        CfMidPt.Y = CfWaistPt.Y + 0.5
                End Select
            End If

            ' Closed outline: waist, side edge, top and centre front edge, with the mid mark
            ' between.
            AddLineBP(CfWaistPt, FSideWaist)
            AddLineBP(FSideWaist, SsTopPt)
            AddLineBP(CfTopPt, SsTopPt)
            Select Case .LWaist
                Case 1, 3
                    DrawMarkings(CfMidPt, SsMidPt)
            End Select
            AddLineBP(CfWaistPt, CfTopPt)
            ' Label anchor is 1 right of the side waist X and 1 below the casing top at centre
            ' front, e.g. side X -7 and top Y 2.5 give (-6, 1.5).
            dpP0.X = FSideWaist.X + 1
            dpP0.Y = CfTopPt.Y - 1

            gsPieceName = "Front Waistband"
            DrawText(dpP0, 109)
        End With
    End Sub

    ''' <summary>
    ''' Back waistband as its own piece on layer 113, labelled Back Waistband; FExtension is not
    ''' touched here.
    ''' </summary>
    Friend Sub DrawDetachedBackCasing(ByRef CbWaistPt As modStructures.Point2d, ByRef BSideWaist As modStructures.Point2d, ByRef BSideHip As modStructures.Point2d)

        gActiveCAD.SetLayer(-1, 113)
        gActiveCAD.SetColor(-1, modLayerConstants.colLSBack)

        With udtStyle
            Select Case .LWaist
                Case 1
                    dWaistHeight = udtSetting.WaistbandWidth * 2
                Case 3
                    dWaistHeight = udtSetting.WaistbandWidth + 0.5
            End Select

            ' Differing centre back and side drops select the constructed tops with the back angle
            ' signs.
            If udtSetting.CbDrop <> udtSetting.SsDrop Then
                Locate(CbWaistPt, BSideWaist, dWaistHeight, CbTopPt)
                LinePt(CbWaistPt, CbTopPt, dWaistHeight, gdRAngle, CbTopPt)
                Locate(BSideWaist, CbWaistPt, dWaistHeight, SsTopPt)
                LinePt(BSideWaist, SsTopPt, dWaistHeight, -gdRAngle, SsTopPt)
                Select Case .LWaist
                    Case 1
                        LocateMid(BSideWaist, SsTopPt, SsMidPt)
                        LocateMid(CbWaistPt, CbTopPt, CbMidPt)
                    Case 3
                        Locate(BSideWaist, SsTopPt, 0.5, SsMidPt)
                        Locate(CbWaistPt, CbTopPt, 0.5, CbMidPt)
                End Select
            Else
                SsTopPt.X = BSideWaist.X
                SsTopPt.Y = BSideWaist.Y + dWaistHeight
                CbTopPt.X = CbWaistPt.X
                CbTopPt.Y = CbWaistPt.Y + dWaistHeight
                Select Case .LWaist
                    Case 1
                        SsMidPt.X = BSideWaist.X
                        SsMidPt.Y = BSideWaist.Y + dWaistHeight / 2
                        CbMidPt.X = CbWaistPt.X
                        CbMidPt.Y = CbWaistPt.Y + dWaistHeight / 2
                    Case 3
                        SsMidPt.X = BSideWaist.X
                        SsMidPt.Y = BSideWaist.Y + 0.5
                        CbMidPt.X = CbWaistPt.X
                        CbMidPt.Y = CbWaistPt.Y + 0.5
                End Select
            End If

            ' Closed outline of the back band: waist, side edge, top and centre back edge.
            AddLineBP(CbWaistPt, BSideWaist)
            AddLineBP(BSideWaist, SsTopPt)
            AddLineBP(CbTopPt, SsTopPt)
            Select Case .LWaist
                Case 1, 3
                    DrawMarkings(CbMidPt, SsMidPt)
            End Select
            AddLineBP(CbWaistPt, CbTopPt)
            ' Label anchor is 1 right of centre back and 1 below the top, e.g. CbWaistPt X -10 and
            ' top Y 2 give (-9, 1).
            dpP0.X = CbWaistPt.X + 1
            dpP0.Y = CbTopPt.Y - 1

            gsPieceName = "Back Waistband"
            DrawText(dpP0, 113)
        End With
    End Sub

    ''' <summary>
    ''' Front casing for a pocket piece with the same geometry as the casing path of
    ''' DrawSkirtFrontCasing, but without the style dispatch, closure choice or circle marking, and
    ''' with the centre front edge always plain. It does not reset FExtension, so the straight-case
    ''' CfMidPt.X includes whatever FExtension an earlier routine left.
    ''' </summary>
    Friend Sub DrawPocketCasing(CfWaistPt As modStructures.Point2d, FSideWaist As modStructures.Point2d, FSideHip As modStructures.Point2d)

        With udtStyle
            Select Case .LWaist
                Case 1
                    dWaistHeight = udtSetting.WaistbandWidth * 2
                Case 3
                    dWaistHeight = udtSetting.WaistbandWidth + 0.5
            End Select

            ' Differing drops select the constructed tops.
            If udtSetting.CfDrop <> udtSetting.SsDrop Then
                Locate(CfWaistPt, FSideWaist, dWaistHeight, CfTopPt)
                LinePt(CfWaistPt, CfTopPt, dWaistHeight, -gdRAngle, CfTopPt)
                Locate(FSideWaist, CfWaistPt, dWaistHeight, SsTopPt)
                LinePt(FSideWaist, SsTopPt, dWaistHeight, gdRAngle, SsTopPt)
                Select Case .LWaist
                    Case 1
                        LocateMid(FSideWaist, SsTopPt, SsMidPt)
                        LocateMid(CfWaistPt, CfTopPt, CfMidPt)
                    Case 3
                        Locate(FSideWaist, SsTopPt, 0.5, SsMidPt)
                        Locate(CfWaistPt, CfTopPt, 0.5, CfMidPt)
                End Select
            Else
                SsTopPt.X = FSideWaist.X
                SsTopPt.Y = FSideWaist.Y + dWaistHeight
                CfTopPt.X = CfWaistPt.X
                CfTopPt.Y = CfWaistPt.Y + dWaistHeight
                ' Both LWaist 1 and 3 place the first mid marks at half the casing height here.
                Select Case .LWaist
                    Case 1, 3
                        SsMidPt.X = FSideWaist.X
                        SsMidPt.Y = FSideWaist.Y + dWaistHeight / 2
                        CfMidPt.X = CfWaistPt.X + FExtension
                        CfMidPt.Y = CfWaistPt.Y + dWaistHeight / 2
                End Select
            End If

            DrawMarkings(CfWaistPt, FSideWaist)
            ' gdFWaistLength is overwritten with this pocket casing's waist length.
            gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
            AddLineBP(FSideWaist, SsTopPt)
            AddLineBP(CfTopPt, SsTopPt)
            Select Case .LWaist
                Case 1
                    DrawMarkings(CfMidPt, SsMidPt)
                ' LWaist 3 adds a second mark 0.5 above the waist after the half-height mark.
                Case 3
                    DrawMarkings(CfMidPt, SsMidPt)
                    SsMidPt.X = FSideWaist.X
                    SsMidPt.Y = FSideWaist.Y + 0.5
                    CfMidPt.X = CfWaistPt.X
                    CfMidPt.Y = CfWaistPt.Y + 0.5
                    DrawMarkings(CfMidPt, SsMidPt)
            End Select
            AddLineBP(CfWaistPt, CfTopPt)
        End With
    End Sub


    ''' <summary>
    ''' Draws the front piece of an empire waist: refreshes the module measurements, places centre
    ''' front at the raised waist, draws the centre front edge by UClosure, then the waist from
    ''' centre front to the empire waist point and on to the side waist, and finally separates layer
    ''' iLayer. MovePt supplies only its Y.
    ''' </summary>
    Friend Sub EmpireFront(MovePt As modStructures.Point2d, iLayer As Integer, iColor As Color)

        ' FExtension filled here is the width of the closure strip drawn below.
        GetExtensions(FExtension, BExtension)

        ' Garment type 11 bodysuits take pants dimensions, with crotch, grain and hem values;
        ' every other case takes knit skirt dimensions. Both calls are handed the module's waist,
        ' side and hip fields.
        Select Case giGarmentType
            Case 11
                Select Case udtStyleText.UStyle
                    Case "Bodysuit"
                        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip,
                                            FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
                    Case Else
                        GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
                End Select
            Case Else
                GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
        End Select

        ' Chest and hip widths feed GetSkirtFrontSideWaist together with the waist width from the
        ' dimension call.
        GetChest(FChest, BChest)
        GetHip(FHip, BHip)

        ' FSideWaist is passed here and is the end point of the last waist edge drawn below.
        GetSkirtFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

        gActiveCAD.SetLayer(-1, iLayer)
        gActiveCAD.SetColor(-1, iColor)

        ' Centre front sits at X 0 and Y RaiseWaist; FWaistStyle 2 raises it and 3 lowers it by
        ' CfWaistDepth, e.g. RaiseWaist 3 and depth 1 give Y 4 or 2.
        CfWaistPt.X = 0
        CfWaistPt.Y = udtSetting.RaiseWaist

        Select Case udtStyle.FWaistStyle
            Case 2
                CfWaistPt.Y = CfWaistPt.Y + udtSetting.CfWaistDepth
            Case 3
                CfWaistPt.Y = CfWaistPt.Y - udtSetting.CfWaistDepth
        End Select

        Select Case udtStyle.UClosure
            ' Closures 1, 13 and 14 draw the centre front through DrawCF plus a strip FExtension
            ' wide: its outer vertical edge from Y 0 to waist height and its top edge at the
            ' waist, e.g. FExtension 1.5 puts the outer edge at X 1.5.
            Case 1, 13, 14
                dpP0.X = 0
                dpP0.Y = 0
                DrawCF(dpP0, CfWaistPt)
                dpP0.X = FExtension
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = 0
                AddLineBP(dpP0, dpP1)
                dpP0.X = 0
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = CfWaistPt.Y
                AddLineBP(dpP0, dpP1)
            ' Closures 2 and 7 get a plain centre front line from the origin to the waist.
            Case 2, 7
                dpP0.X = 0
                dpP0.Y = 0
                AddLineBP(dpP0, CfWaistPt)
            Case Else
                Select Case udtStyleText.UStyle
                    Case "Bodysuit"
                        dpP0.X = 0
                        dpP0.Y = 0
                        AddLineBP(dpP0, CfWaistPt)
                    Case Else
                        ' Leotard leg style 5 also gets a plain centre front line.
                        If udtStyle.LeotardLegStyle = 5 Then
                            dpP0.X = 0
                            dpP0.Y = 0
                            AddLineBP(dpP0, CfWaistPt)
                        Else
                            ' Remaining styles draw centre front through DrawCF from the origin to
                            ' SeamAll above the waist, e.g. waist Y 3 and SeamAll 0.5 end at 3.5.
                            dpP0.X = 0
                            dpP0.Y = 0
                            dpP1.X = CfWaistPt.X
                            dpP1.Y = CfWaistPt.Y + udtSetting.SeamAll
                            DrawCF(dpP0, dpP1)
                        End If
                End Select
        End Select

        ' dpP1 is placed gdEmpireFWaistLength from CfWaistPt toward gdpEmpireFSideWaist; the waist
        ' runs to it and a straight edge continues to FSideWaist.
        Locate(CfWaistPt, gdpEmpireFSideWaist, gdEmpireFWaistLength, dpP1)
        AddLineBP(CfWaistPt, dpP1)
        AddLineBP(dpP1, FSideWaist)
        ' The point handed to SeparatePieces has X 0 and the Y of MovePt.
        dpP0.X = 0
        dpP0.Y = MovePt.Y
        SeparatePieces(iLayer, dpP0)
    End Sub

    ''' <summary>
    ''' Back counterpart of EmpireFront. It sets the layer first, does not call GetExtensions, and
    ''' places centre back at X = -(gdBodyWidth - gdCbIndent), e.g. body width 10 and indent 0.5
    ''' give -9.5.
    ''' </summary>
    Friend Sub EmpireBack(MovePt As modStructures.Point2d, iLayer As Integer, iColor As Color)

        gActiveCAD.SetLayer(-1, iLayer)
        gActiveCAD.SetColor(-1, iColor)

        Select Case giGarmentType
            Case 11
                Select Case udtStyleText.UStyle
                    Case "Bodysuit"
                        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip,
                                            FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
                    Case Else
                        GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
                End Select
            Case Else
                GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
        End Select
        GetChest(FChest, BChest)
        GetHip(FHip, BHip)

        ' Side waist for the back is derived from the back chest, waist and hip widths just
        ' gathered.
        GetSkirtBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        CbWaistPt.X = -(gdBodyWidth - gdCbIndent)
        CbWaistPt.Y = udtSetting.RaiseWaist
        ' BWaistStyle 2 raises and 3 lowers centre back by CbWaistDepth, as on the front.
        Select Case udtStyle.BWaistStyle
            Case 2
                CbWaistPt.Y = CbWaistPt.Y + udtSetting.CbWaistDepth
            Case 3
                CbWaistPt.Y = CbWaistPt.Y - udtSetting.CbWaistDepth
        End Select

        ' BClosure 1, 2 or 5, a positive centre back indent, leg style 5 or a Bodysuit each get a
        ' plain line from Y 0; otherwise DrawCB runs from SeamAll below 0 to SeamAll above the
        ' waist.
        Select Case udtStyle.BClosure
            Case 1, 2, 5
                dpP0.X = CbWaistPt.X
                dpP0.Y = 0
                AddLineBP(dpP0, CbWaistPt)
            Case Else
                If gdCbIndent > 0 Then
                    dpP0.X = CbWaistPt.X
                    dpP0.Y = 0
                    AddLineBP(dpP0, CbWaistPt)
                Else
                    If udtStyle.LeotardLegStyle = 5 Then
                        dpP0.X = CbWaistPt.X
                        dpP0.Y = 0
                        AddLineBP(dpP0, CbWaistPt)
                    Else
                        Select Case udtStyleText.UStyle
                            Case "Bodysuit"
                                dpP0.X = CbWaistPt.X
                                dpP0.Y = 0
                                AddLineBP(dpP0, CbWaistPt)
                            Case Else
                                dpP0.X = CbWaistPt.X
                                dpP0.Y = -udtSetting.SeamAll
                                dpP1.X = CbWaistPt.X
                                dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
                                DrawCB(dpP0, dpP1)
                        End Select
                    End If
                End If
        End Select

        ' Waist from centre back to the point gdEmpireBWaistLength along toward
        ' gdpEmpireBSideWaist, then on to BSideWaist.
        Locate(CbWaistPt, gdpEmpireBSideWaist, gdEmpireBWaistLength, dpP1)
        AddLineBP(CbWaistPt, dpP1)
        AddLineBP(dpP1, BSideWaist)
        dpP0.X = 0
        dpP0.Y = MovePt.Y
        SeparatePieces(iLayer, dpP0)
    End Sub

    ''' <summary>
    ''' Empire princess front: centre panel from centre front to the right dart on iLayer, side
    ''' panel from the left dart to the side on iSLayer. The dart points are fitted to a raised or
    ''' lowered centre front, and the side panel is separated only when LDarts is not 2.
    ''' </summary>
    Friend Sub EmpirePrincessFront(MovePt As modStructures.Point2d, iLayer As Long, iColor As Color,
                                    iSLayer As Long, iSColor As Color)

        gActiveCAD.SetLayer(-1, iLayer)
        gActiveCAD.SetColor(-1, iColor)
        GetExtensions(FExtension, BExtension)

        Select Case giGarmentType
            Case 11
                GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip,
                                    FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
            Case Else
                GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
        End Select
        GetChest(FChest, BChest)
        ' GetWaist is called after the dimension call, so its waist widths are the ones used for
        ' the side waist.
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        GetSkirtFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
        ' Dart points start at the stored empire dart X positions, on the raised waist height.
        Dim RDartPt, LDartPt As modStructures.Point2d
        RDartPt.X = gdpEmpireFRDart.X
        RDartPt.Y = udtSetting.RaiseWaist
        LDartPt.X = gdpEmpireFLDart.X
        LDartPt.Y = udtSetting.RaiseWaist

        CfWaistPt.X = 0
        CfWaistPt.Y = udtSetting.RaiseWaist
        ' For a moved centre front, the darts first shift by half the depth, which only sets a
        ' second point on the vertical through each dart; FindInt then receives that vertical
        ' (from Y 0 to the dart) and the line from gdpEmpireFSideWaist to the new CfWaistPt and
        ' writes its result back into the dart point. With RaiseWaist 3 and depth 1, centre front
        ' goes to Y 4 and the darts provisionally to 3.5.
        Select Case udtStyle.FWaistStyle
            Case 2
                CfWaistPt.Y = CfWaistPt.Y + udtSetting.CfWaistDepth
                RDartPt.Y = RDartPt.Y + (udtSetting.CfWaistDepth / 2)
                LDartPt.Y = LDartPt.Y + (udtSetting.CfWaistDepth / 2)
                dpP0.X = RDartPt.X
                dpP0.Y = 0
                FindInt(dpP0, RDartPt, gdpEmpireFSideWaist, CfWaistPt, RDartPt)
                dpP0.X = LDartPt.X
                FindInt(dpP0, LDartPt, gdpEmpireFSideWaist, CfWaistPt, LDartPt)
            Case 3
                CfWaistPt.Y = CfWaistPt.Y - udtSetting.CfWaistDepth
                RDartPt.Y = RDartPt.Y - (udtSetting.CfWaistDepth / 2)
                LDartPt.Y = LDartPt.Y - (udtSetting.CfWaistDepth / 2)
                dpP0.X = RDartPt.X
                dpP0.Y = 0
                FindInt(dpP0, RDartPt, gdpEmpireFSideWaist, CfWaistPt, RDartPt)
                dpP0.X = LDartPt.X
                FindInt(dpP0, LDartPt, gdpEmpireFSideWaist, CfWaistPt, LDartPt)
        End Select

        dpP0.X = 0
        dpP0.Y = 0
        ' UClosure 2 draws a plain centre front; 1, 13 and 14 draw DrawCF plus a closed strip
        ' FExtension wide with edges at Y 0 and at the waist; other closures draw a plain line for
        ' Bodysuits and otherwise DrawCF up to SeamAll above the waist.
        Select Case udtStyle.UClosure
            Case 2
                AddLineBP(dpP0, CfWaistPt)
                Exit Select
            Case 1, 13, 14
                DrawCF(dpP0, CfWaistPt)
                dpP0.X = FExtension
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = 0
                AddLineBP(dpP0, dpP1)
                dpP0.X = 0
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = CfWaistPt.Y
                AddLineBP(dpP0, dpP1)
                dpP0.X = 0
                dpP0.Y = 0
                dpP1.X = FExtension
                dpP1.Y = 0
                AddLineBP(dpP0, dpP1)
                Exit Select
            Case Else
                Select Case udtStyleText.UStyle
                    Case "Bodysuit"
                        AddLineBP(dpP0, CfWaistPt)
                    Case Else
                        dpP1.X = CfWaistPt.X
                        dpP1.Y = CfWaistPt.Y + udtSetting.SeamAll
                        DrawCF(dpP0, dpP1)
                End Select
        End Select

        ' Centre panel: waist from centre front to the right dart and the dart's vertical down to
        ' Y 0.
        AddLineBP(CfWaistPt, RDartPt)
        dpP0.X = RDartPt.X
        dpP0.Y = 0
        AddLineBP(dpP0, RDartPt)

        ' Side panel on iSLayer: waist from the left dart to the empire side point, the left
        ' dart's vertical, and the edge from FSideWaist to the empire side point.
        gActiveCAD.SetLayer(-1, iSLayer)
        gActiveCAD.SetColor(-1, iSColor)
        AddLineBP(LDartPt, gdpEmpireFSideWaist)
        dpP0.X = LDartPt.X
        dpP0.Y = 0
        AddLineBP(dpP0, LDartPt)
        AddLineBP(FSideWaist, gdpEmpireFSideWaist)
        dpP0.X = 0
        dpP0.Y = MovePt.Y
        ' Centre panel is always separated; the side panel only when LDarts is not 2. Both use the
        ' same point with X 0 and MovePt's Y.
        SeparatePieces(CInt(iLayer), dpP0)
        dpP0.X = 0
        dpP0.Y = MovePt.Y
        If udtStyle.LDarts <> 2 Then SeparatePieces(CInt(iSLayer), dpP0)
    End Sub

    ''' <summary>
    ''' Empire princess back: centre back to LDartPt on iLayer, RDartPt to the side on iSLayer, both
    ''' layers separated. This routine calls neither GetChest nor GetWaist, so BChest passed to
    ''' GetSkirtBackSideWaist is whatever an earlier routine in this module stored.
    ''' </summary>
    Friend Sub EmpirePrincessBack(MovePt As modStructures.Point2d, iLayer As Integer, iColor As Color,
                                    iSLayer As Long, iSColor As Color)

        gActiveCAD.SetLayer(-1, iLayer)
        gActiveCAD.SetColor(-1, iColor)

        Select Case giGarmentType
            Case 11
                GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip,
                                    FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
            Case Else
                GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
        End Select
        GetHip(FHip, BHip)
        GetSkirtBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        Dim RDartPt, LDartPt As modStructures.Point2d
        RDartPt.X = gdpEmpireBRDart.X
        RDartPt.Y = udtSetting.RaiseWaist
        LDartPt.X = gdpEmpireBLDart.X
        LDartPt.Y = udtSetting.RaiseWaist

        ' Centre back at X = -(gdBodyWidth - gdCbIndent) on the raised waist, then moved by
        ' CbWaistDepth for BWaistStyle 2 or 3.
        CbWaistPt.X = -(gdBodyWidth - gdCbIndent)
        CbWaistPt.Y = udtSetting.RaiseWaist
        Select Case udtStyle.BWaistStyle
            Case 2
                CbWaistPt.Y = CbWaistPt.Y + udtSetting.CbWaistDepth
                ' Darts shift by half the depth and are then replaced by FindInt's result against
                ' the line from gdpEmpireBSideWaist to CbWaistPt, as on the front.
                RDartPt.Y = RDartPt.Y + (udtSetting.CbWaistDepth / 2)
                LDartPt.Y = LDartPt.Y + (udtSetting.CbWaistDepth / 2)
                dpP0.X = RDartPt.X
                dpP0.Y = 0
                FindInt(dpP0, RDartPt, gdpEmpireBSideWaist, CbWaistPt, RDartPt)
                dpP0.X = LDartPt.X
                FindInt(dpP0, LDartPt, gdpEmpireBSideWaist, CbWaistPt, LDartPt)
            Case 3
                CbWaistPt.Y = CbWaistPt.Y - udtSetting.CbWaistDepth
                RDartPt.Y = RDartPt.Y - (udtSetting.CbWaistDepth / 2)
                LDartPt.Y = LDartPt.Y - (udtSetting.CbWaistDepth / 2)
                dpP0.X = RDartPt.X
                dpP0.Y = 0
                FindInt(dpP0, RDartPt, gdpEmpireBSideWaist, CbWaistPt, RDartPt)
                dpP0.X = LDartPt.X
                FindInt(dpP0, LDartPt, gdpEmpireBSideWaist, CbWaistPt, LDartPt)
        End Select

        ' BClosure 1 draws a plain line from SeamAll below 0; otherwise a positive indent or a
        ' Bodysuit get a plain line from 0 and the rest go through DrawCB with SeamAll at both
        ' ends.
        Select Case udtStyle.BClosure
            Case 1
                dpP0.X = CbWaistPt.X
                dpP0.Y = -udtSetting.SeamAll
                AddLineBP(dpP0, CbWaistPt)
            Case Else
                If gdCbIndent > 0 Then
                    dpP0.X = CbWaistPt.X
                    dpP0.Y = 0
                    AddLineBP(dpP0, CbWaistPt)
                Else
                    Select Case udtStyleText.UStyle
                        Case "Bodysuit"
                            dpP0.X = CbWaistPt.X
                            dpP0.Y = 0
                            AddLineBP(dpP0, CbWaistPt)
                        Case Else
                            dpP0.X = CbWaistPt.X
                            dpP0.Y = -udtSetting.SeamAll
                            dpP1.X = CbWaistPt.X
                            dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
                            DrawCB(dpP0, dpP1)
                    End Select
                End If
        End Select

        ' Centre back panel: waist to the left dart and its vertical down to Y 0.
        AddLineBP(CbWaistPt, LDartPt)
        dpP0.X = LDartPt.X
        dpP0.Y = 0
        AddLineBP(dpP0, LDartPt)

        ' Side panel on iSLayer from the right dart to the empire side point and on to BSideWaist.
        gActiveCAD.SetLayer(-1, iSLayer)
        gActiveCAD.SetColor(-1, iSColor)
        AddLineBP(RDartPt, gdpEmpireBSideWaist)
        dpP0.X = RDartPt.X
        dpP0.Y = 0
        AddLineBP(dpP0, RDartPt)
        AddLineBP(BSideWaist, gdpEmpireBSideWaist)
        dpP0.X = 0
        dpP0.Y = MovePt.Y
        SeparatePieces(iLayer, dpP0)
        dpP0.X = 0
        dpP0.Y = MovePt.Y
        SeparatePieces(CInt(iSLayer), dpP0)
    End Sub


    ''' <summary>
    ''' Three-panel empire front with every waist edge level at RaiseWaist, FWaistStyle not applied:
    ''' centre to RDartPt on 108, RDartPt to LDartPt on 109, LDartPt to the empire side point on
    ''' 110, which then slants down to the side waist X at Y 0. All three layers are separated at
    ''' one point and 108 is restored.
    ''' </summary>
    Friend Sub EmpireTenGoredFront(MovePt As modStructures.Point2d, RDartPt As modStructures.Point2d, LDartPt As modStructures.Point2d)

        gActiveCAD.SetLayer(-1, 108)
        gActiveCAD.SetColor(-1, modLayerConstants.colLFront)
        GetExtensions(FExtension, BExtension)
        Select Case giGarmentType
            Case 11
                GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip,
                                    FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
            Case Else
                GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
        End Select

        ' FHip is the distance of the side hip from centre front at X 0, e.g. FSideHip.X -8 gives
        ' 8. FChest is not refreshed here and comes from module state.
        FHip = Math.Abs(FSideHip.X)
        GetSkirtFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
        Dim dRaiseWaist, dEmpireWaistLength, dSideX As Double
        dRaiseWaist = udtSetting.RaiseWaist
        ' Negated so the empire side point has negative X, e.g. a stored length of 6 puts it at X
        ' -6.
        dEmpireWaistLength = -gdEmpireFWaistLength
        dSideX = FSideWaist.X
        dpP0.X = 0
        dpP0.Y = 0
        CfWaistPt.X = 0
        CfWaistPt.Y = dRaiseWaist
        ' Closure edge as in EmpirePrincessFront, except that every closure other than 1, 2, 13
        ' and 14 uses DrawCF from the origin to the waist with no SeamAll extension.
        Select Case udtStyle.UClosure
            Case 2
                AddLineBP(dpP0, CfWaistPt)
                Exit Select
            Case 1, 13, 14
                DrawCF(dpP0, CfWaistPt)
                dpP0.X = FExtension
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = 0
                AddLineBP(dpP0, dpP1)
                dpP0.X = 0
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = CfWaistPt.Y
                AddLineBP(dpP0, dpP1)
                dpP0.X = 0
                dpP0.Y = 0
                dpP1.X = FExtension
                dpP1.Y = 0
                AddLineBP(dpP0, dpP1)
                Exit Select
            Case Else
                DrawCF(dpP0, CfWaistPt)
        End Select

        ' Centre panel: level waist to RDartPt.X and the vertical at that X down to Y 0.
        dpP1.X = RDartPt.X
        dpP1.Y = dRaiseWaist
        AddLineBP(CfWaistPt, dpP1)
        dpP0.X = RDartPt.X
        dpP0.Y = 0
        dpP1.X = RDartPt.X
        dpP1.Y = dRaiseWaist
        AddLineBP(dpP0, dpP1)

        ' Middle panel on 109: level top between the two dart X values and a vertical at each.
        gActiveCAD.SetLayer(-1, 109)
        gActiveCAD.SetColor(-1, modLayerConstants.colLSFront)
        dpP0.X = RDartPt.X
        dpP0.Y = dRaiseWaist
        dpP1.X = LDartPt.X
        dpP1.Y = dRaiseWaist
        AddLineBP(dpP0, dpP1)
        dpP0.X = RDartPt.X
        dpP0.Y = 0
        dpP1.X = RDartPt.X
        dpP1.Y = dRaiseWaist
        AddLineBP(dpP0, dpP1)
        dpP0.X = LDartPt.X
        dpP0.Y = dRaiseWaist
        dpP1.X = LDartPt.X
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        ' Side panel on 110: level top to the empire side point, vertical at LDartPt.X, and the
        ' slanted edge from the empire side point down to (FSideWaist.X, 0).
        gActiveCAD.SetLayer(-1, 110)
        gActiveCAD.SetColor(-1, modLayerConstants.colLSSFront)
        dpP0.X = LDartPt.X
        dpP0.Y = dRaiseWaist
        dpP1.X = dEmpireWaistLength
        dpP1.Y = dRaiseWaist
        AddLineBP(dpP0, dpP1)
        dpP0.X = LDartPt.X
        dpP0.Y = 0
        dpP1.X = LDartPt.X
        dpP1.Y = dRaiseWaist
        AddLineBP(dpP0, dpP1)
        dpP0.X = dEmpireWaistLength
        dpP0.Y = dRaiseWaist
        dpP1.X = dSideX
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        ' All three layers are separated with the same point, X 0 and MovePt's Y.
        dpP0.X = 0
        dpP0.Y = MovePt.Y
        SeparatePieces(108, dpP0)
        SeparatePieces(109, dpP0)
        SeparatePieces(110, dpP0)
        gActiveCAD.SetLayer(-1, 108)
        gActiveCAD.SetColor(-1, modLayerConstants.colLFront)
    End Sub

    ''' <summary>
    ''' Three-panel empire back mirroring EmpireTenGoredFront: centre back to LDartPt on 112,
    ''' LDartPt to RDartPt on 113, RDartPt to the empire side point on 114, which slants down to the
    ''' side waist X at Y 0. Layer 114 is still active when it returns.
    ''' </summary>
    Friend Sub EmpireTenGoredBack(MovePt As modStructures.Point2d, LDartPt As modStructures.Point2d, RDartPt As modStructures.Point2d)

        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, modLayerConstants.colLBack)

        Select Case giGarmentType
            Case 11
                GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip,
                                    FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
            Case Else
                GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
        End Select
        ' BHip is measured from centre back at -gdBodyWidth, e.g. body width 10 and BSideHip.X -6
        ' give 4.
        BHip = (gdBodyWidth - Math.Abs(BSideHip.X))
        GetSkirtBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        Dim dRaiseWaist, dEmpireWaistLength, dSideX As Double
        dRaiseWaist = udtSetting.RaiseWaist
        ' Empire side point X measured from centre back, e.g. body width 10 and
        ' gdEmpireBWaistLength 4 give -6.
        dEmpireWaistLength = -(gdBodyWidth - gdEmpireBWaistLength)
        dSideX = BSideWaist.X

        ' Centre back edge at X -gdBodyWidth extends SeamAll beyond Y 0 and beyond the waist;
        ' LClosure 3 draws it plain and other values through DrawCB.
        dpP0.X = -gdBodyWidth
        dpP0.Y = -udtSetting.SeamAll
        dpP1.X = -gdBodyWidth
        dpP1.Y = dRaiseWaist + udtSetting.SeamAll
        Select Case udtStyle.LClosure
            Case 3
                AddLineBP(dpP0, dpP1)
            Case Else
                DrawCB(dpP0, dpP1)
        End Select
        ' Centre back panel: level waist to LDartPt.X and its vertical down to Y 0.
        dpP0.X = -gdBodyWidth
        dpP0.Y = dRaiseWaist
        dpP1.X = LDartPt.X
        dpP1.Y = dRaiseWaist
        AddLineBP(dpP0, dpP1)
        dpP0.X = LDartPt.X
        dpP0.Y = 0
        dpP1.X = LDartPt.X
        dpP1.Y = dRaiseWaist
        AddLineBP(dpP0, dpP1)

        ' Middle panel on 113 between the two dart X values.
        gActiveCAD.SetLayer(-1, 113)
        gActiveCAD.SetColor(-1, modLayerConstants.colLSBack)
        dpP0.X = LDartPt.X
        dpP0.Y = dRaiseWaist
        dpP1.X = RDartPt.X
        dpP1.Y = dRaiseWaist
        AddLineBP(dpP0, dpP1)
        dpP0.X = LDartPt.X
        dpP0.Y = 0
        dpP1.X = LDartPt.X
        dpP1.Y = dRaiseWaist
        AddLineBP(dpP0, dpP1)
        dpP0.X = RDartPt.X
        dpP0.Y = dRaiseWaist
        dpP1.X = RDartPt.X
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        ' Side panel on 114: level top to the empire side point and the slanted edge down to
        ' (BSideWaist.X, 0).
        gActiveCAD.SetLayer(-1, 114)
        gActiveCAD.SetColor(-1, modLayerConstants.colLSSBack)
        dpP0.X = RDartPt.X
        dpP0.Y = dRaiseWaist
        dpP1.X = dEmpireWaistLength
        dpP1.Y = dRaiseWaist
        AddLineBP(dpP0, dpP1)
        dpP0.X = RDartPt.X
        dpP0.Y = 0
        dpP1.X = RDartPt.X
        dpP1.Y = dRaiseWaist
        AddLineBP(dpP0, dpP1)
        dpP0.X = dEmpireWaistLength
        dpP0.Y = dRaiseWaist
        dpP1.X = dSideX
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = MovePt.Y
        SeparatePieces(112, dpP0)
        SeparatePieces(113, dpP0)
        SeparatePieces(114, dpP0)
    End Sub

    ''' <summary>
    ''' Centre panel of an empire side-panel front: centre front edge by UClosure, a level waist
    ''' from centre front to RDartPt.X at RaiseWaist, and the vertical at that X down to Y 0,
    ''' separated on layer 108. Callers in this module pass the side waist as RDartPt.
    ''' </summary>
    Friend Sub EmpireSidePanelFront(MovePt As modStructures.Point2d, RDartPt As modStructures.Point2d)

        gActiveCAD.SetLayer(-1, 108)
        gActiveCAD.SetColor(-1, modLayerConstants.colLFront)
        GetExtensions(FExtension, BExtension)
        Select Case giGarmentType
            Case 11
                GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip,
                                    FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
            Case Else
                GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
        End Select
        Dim dRaiseWaist, dEmpireWaistLength, dWaist As Double
        dRaiseWaist = udtSetting.RaiseWaist
        dEmpireWaistLength = gdEmpireFWaistLength
        dWaist = FWaist
        dpP0.X = 0
        dpP0.Y = 0
        CfWaistPt.X = 0
        CfWaistPt.Y = dRaiseWaist
        ' UClosure 2 draws a plain centre front; 1, 13 and 14 add the closed extension strip;
        ' others use a plain line for Bodysuits and DrawCF to the waist otherwise.
        Select Case udtStyle.UClosure
            Case 2
                AddLineBP(dpP0, CfWaistPt)
                Exit Select
            Case 1, 13, 14
                DrawCF(dpP0, CfWaistPt)
                dpP0.X = FExtension
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = 0
                AddLineBP(dpP0, dpP1)
                dpP0.X = 0
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = CfWaistPt.Y
                AddLineBP(dpP0, dpP1)
                dpP0.X = 0
                dpP0.Y = 0
                dpP1.X = FExtension
                dpP1.Y = 0
                AddLineBP(dpP0, dpP1)
                Exit Select
            Case Else
                Select Case udtStyleText.UStyle
                    Case "Bodysuit"
                        AddLineBP(dpP0, CfWaistPt)
                    Case Else
                        DrawCF(dpP0, CfWaistPt)
                End Select
        End Select

        dpP1.X = RDartPt.X
        dpP1.Y = dRaiseWaist
        AddLineBP(CfWaistPt, dpP1)
        dpP0.X = RDartPt.X
        dpP0.Y = 0
        dpP1.X = RDartPt.X
        dpP1.Y = dRaiseWaist
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = MovePt.Y
        SeparatePieces(108, dpP0)
    End Sub

    ''' <summary>
    ''' Centre back panel of an empire side-panel back: centre back edge at X -gdBodyWidth, level
    ''' waist to LDartPt.X and the vertical at that X, separated on 112. Callers in this module pass
    ''' the side waist as LDartPt.
    ''' </summary>
    Friend Sub EmpireSidePanelBack(MovePt As modStructures.Point2d, LDartPt As modStructures.Point2d)

        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, modLayerConstants.colLBack)

        Dim dRaiseWaist As Double
        dRaiseWaist = udtSetting.RaiseWaist


        ' Garment type 11 always gets a plain centre back line from Y 0 to the waist. Other types
        ' run SeamAll beyond both ends, plain for BClosure 1 and through DrawCB otherwise.
        Select Case udtStyle.BClosure
            Case 1
                If giGarmentType = 11 Then
                    dpP0.X = -gdBodyWidth
                    dpP0.Y = 0
                    dpP1.X = -gdBodyWidth
                    dpP1.Y = dRaiseWaist
                    AddLineBP(dpP0, dpP1)
                Else
                    dpP0.X = -gdBodyWidth
                    dpP0.Y = -udtSetting.SeamAll
                    dpP1.X = -gdBodyWidth
                    dpP1.Y = dRaiseWaist + udtSetting.SeamAll
                    AddLineBP(dpP0, dpP1)
                End If
            Case Else
                If giGarmentType = 11 Then
                    dpP0.X = -gdBodyWidth
                    dpP0.Y = 0
                    dpP1.X = -gdBodyWidth
                    dpP1.Y = dRaiseWaist
                    AddLineBP(dpP0, dpP1)
                Else
                    dpP0.X = -gdBodyWidth
                    dpP0.Y = -udtSetting.SeamAll
                    dpP1.X = -gdBodyWidth
                    dpP1.Y = dRaiseWaist + udtSetting.SeamAll
                    DrawCB(dpP0, dpP1)
                End If
        End Select

        dpP0.X = -gdBodyWidth
        dpP0.Y = dRaiseWaist
        dpP1.X = LDartPt.X
        dpP1.Y = dRaiseWaist
        AddLineBP(dpP0, dpP1)
        dpP0.X = LDartPt.X
        dpP0.Y = 0
        dpP1.X = LDartPt.X
        dpP1.Y = dRaiseWaist
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = MovePt.Y
        SeparatePieces(112, dpP0)
    End Sub

    ''' <summary>
    ''' Side panel between LDartPt and RDartPt on layer 113: level top at RaiseWaist and a vertical
    ''' at each dart down to Y 0, then separated.
    ''' </summary>
    Friend Sub EmpireSidePanel(MovePt As modStructures.Point2d, RDartPt As modStructures.Point2d, LDartPt As modStructures.Point2d)

        gActiveCAD.SetLayer(-1, 113)
        gActiveCAD.SetColor(-1, modLayerConstants.colLSBack)
        Dim dRaiseWaist As Double
        dRaiseWaist = udtSetting.RaiseWaist
        dpP0.X = LDartPt.X
        dpP0.Y = dRaiseWaist
        dpP1.X = RDartPt.X
        dpP1.Y = dRaiseWaist
        AddLineBP(dpP0, dpP1)
        dpP0.X = RDartPt.X
        dpP0.Y = 0
        dpP1.X = RDartPt.X
        dpP1.Y = dRaiseWaist
        AddLineBP(dpP0, dpP1)
        dpP0.X = LDartPt.X
        dpP0.Y = dRaiseWaist
        dpP1.X = LDartPt.X
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = MovePt.Y
        SeparatePieces(113, dpP0)
    End Sub

    ''' <summary>
    ''' Full-width empire front drawn on both sides of centre front on layer 108: centre front
    ''' through DrawCF, a level waist from +gdEmpireFWaistLength to -gdEmpireFWaistLength, and
    ''' slanted edges down to X ±FWaist at Y 0. With a length of 6 and FWaist 7 the waist spans X 6
    ''' to -6 and the sides end at (7, 0) and (-7, 0).
    ''' </summary>
    Friend Sub EmpireFrontBothSides(MovePt As modStructures.Point2d)

        gActiveCAD.SetLayer(-1, 108)
        gActiveCAD.SetColor(-1, modLayerConstants.colLFront)
        GetExtensions(FExtension, BExtension)
        GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
        Dim dRaiseWaist, dEmpireWaistLength, dWaist As Double
        dRaiseWaist = udtSetting.RaiseWaist
        dEmpireWaistLength = gdEmpireFWaistLength
        dWaist = FWaist
        Dim FSideWaistGR As modStructures.Point2d
        FSideWaistGR.X = -FSideWaist.X
        FSideWaistGR.Y = FSideWaist.Y
        dpP0.X = 0
        dpP0.Y = 0
        CfWaistPt.X = 0
        CfWaistPt.Y = dRaiseWaist
        DrawCF(dpP0, CfWaistPt)

        dpP0.X = dEmpireWaistLength
        dpP0.Y = dRaiseWaist
        dpP1.X = -dEmpireWaistLength
        dpP1.Y = dRaiseWaist
        AddLineBP(dpP0, dpP1)
        dpP0.X = -dEmpireWaistLength
        dpP0.Y = dRaiseWaist
        dpP1.X = -dWaist
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = dEmpireWaistLength
        dpP0.Y = dRaiseWaist
        dpP1.X = dWaist
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = MovePt.Y
        SeparatePieces(108, dpP0)
    End Sub

    ''' <summary>
    ''' Draws the fly piece on layer 102: a strip 1.5 wide running from Y 0 down to -dLength with a
    ''' curved lower end, then seams when SeamAll is positive, a flip, a Fly label and separation.
    ''' </summary>
    Friend Sub FlyFront()

        gActiveCAD.SetLayer(-1, 102)
        gActiveCAD.SetColor(-1, modLayerConstants.colUSFront)
        Dim dLength, dDepth As Double

        dDepth = 1.5

        ' Boxers lengthen the fly by the folded waistband, seam and 0.125, e.g. WaistbandWidth 1
        ' and SeamAll 0.375 give 10 + 2 + 0.375 + 0.125 = 12.5; other styles use 10.
        Select Case udtStyleText.LStyle
            Case "Boxers"
                dLength = 10 + (udtSetting.WaistbandWidth * 2) + udtSetting.SeamAll + 0.125
            Case Else
                dLength = 10
        End Select

        ' Top edge from X 0 to -1.5 at Y 0.
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -dDepth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        ' Outer straight edge stops 2 short of the full length, where the curve takes over; with
        ' length 10 it runs from Y -8 to 0.
        dpP0.X = -dDepth
        dpP0.Y = -(dLength - 2)
        dpP1.X = -dDepth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        ' Inner edge along X 0 for the full length; the circle marking goes at its lower end, (0,
        ' -dLength).
        dpP0.X = 0
        dpP0.Y = -dLength
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        CircleMarking(dpP0)

        ' Curve from the end of the outer edge through (-0.25, -(dLength - 0.1)) to the inner
        ' edge's lower end, e.g. (-1.5, -8) through (-0.25, -9.9) to (0, -10).
        dpP0.X = -dDepth
        dpP0.Y = -(dLength - 2)
        dpP1.X = -0.25
        dpP1.Y = -(dLength - 0.1)
        dpP2.X = 0
        dpP2.Y = -dLength
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = -dDepth
        dpP0.Y = 0
        dpP1.X = -dDepth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = -dLength
        dpP1.X = 0
        dpP1.Y = -dLength
        AddLineBP(dpP0, dpP1)
        ' Seams are added on layer 102 only when SeamAll is positive; FlipSelected then runs on
        ' the same layer.
        If udtSetting.SeamAll > 0 Then AddSeams(102, modLayerConstants.colUSFront, True)
        FlipSelected(102)

        ' Label anchor at (-1, -1), inside the strip.
        dpP0.X = -1
        dpP0.Y = -1
        gsPieceName = "Fly"
        DrawText(dpP0, 102)

        ' Garment type 6 picks the separation point: (9, 15) for Boxers, otherwise (4,
        ' gdSideseam). For other garment types dpP0 still holds the label anchor (-1, -1) when
        ' SeparatePieces is called.
        Select Case giGarmentType
            Case 6
                Select Case udtStyleText.LStyle
                    Case "Boxers"
                        dpP0.X = 9
                        dpP0.Y = 15
                    Case Else
                        dpP0.X = 4
                        dpP0.Y = gdSideseam
                End Select
        End Select
        SeparatePieces(102, dpP0)

    End Sub

    ''' <summary>
    ''' Draws a side button placket 2 wide on the front: a strip beside the side seam from the
    ''' casing top, or the waist when there is no casing, down to hip level. It reads the module's
    ''' CfTopPt, so the placket top depends on the front casing routine called before it.
    ''' </summary>
    Friend Sub FrontSideButtonClosure(CfWaistPt As modStructures.Point2d,
                                        FSideWaist As modStructures.Point2d, FSideHip As modStructures.Point2d)

        Dim FPlacket As Double = 0

        FPlacket = 2
        ' Unlike the casing routines, LWaist values other than 1 and 3 set the height to 0, so the
        ' placket starts at the waist.
        Select Case udtStyle.LWaist
            Case 1
                dWaistHeight = udtSetting.WaistbandWidth * 2
            Case 3
                dWaistHeight = udtSetting.WaistbandWidth + 0.5
            Case Else
                dWaistHeight = 0
        End Select

        ' Provisional straight top at the side, replaced below when the waist is slanted or the
        ' sweep is 2.
        SsTopPt.X = FSideWaist.X
        SsTopPt.Y = FSideWaist.Y + dWaistHeight
        Dim FPlacketTopPt, FPlacketBottomPt As modStructures.Point2d
        ' Slanted waist or HemlineSweep 2: the side top is constructed as in the casing routines,
        ' and both placket points are found with distance -FPlacket, the top along SsTopPt toward
        ' the module's CfTopPt and the bottom along FSideWaist toward CfWaistPt.
        If (udtSetting.CfDrop <> udtSetting.SsDrop) Or (udtStyle.HemlineSweep = 2) Then
            Locate(FSideWaist, CfWaistPt, dWaistHeight, SsTopPt)
            LinePt(FSideWaist, SsTopPt, dWaistHeight, gdRAngle, SsTopPt)
            Locate(SsTopPt, CfTopPt, -FPlacket, FPlacketTopPt)
            Locate(FSideWaist, CfWaistPt, -FPlacket, FPlacketBottomPt)
        Else
            ' Level waist: both placket points are 2 less in X than the side waist, at the casing
            ' top and at the waist, e.g. side X -7 gives X -9.
            FPlacketTopPt.X = FSideWaist.X - FPlacket
            FPlacketTopPt.Y = FSideWaist.Y + dWaistHeight
            FPlacketBottomPt.X = FSideWaist.X - FPlacket
            FPlacketBottomPt.Y = FSideWaist.Y
        End If

        Dim FPlacketExtPt As modStructures.Point2d
        ' HemlineSweep 2 builds the hip-level point from FSideHip toward FSideWaist with
        ' +gdRAngle; otherwise it sits directly below the placket bottom at FSideHip.Y.
        If udtStyle.HemlineSweep = 2 Then
            Locate(FSideHip, FSideWaist, FPlacket, FPlacketExtPt)
            LinePt(FSideHip, FPlacketExtPt, FPlacket, gdRAngle, FPlacketExtPt)
        Else
            FPlacketExtPt.X = FPlacketBottomPt.X
            FPlacketExtPt.Y = FSideHip.Y
        End If

        ' Outline: inner placket edge across the casing, inner edge down to hip level, hip edge
        ' back to the side seam, and the casing top edge out to the placket.
        AddLineBP(FPlacketBottomPt, FPlacketTopPt)
        AddLineBP(FPlacketExtPt, FPlacketBottomPt)
        AddLineBP(FSideHip, FPlacketExtPt)
        AddLineBP(SsTopPt, FPlacketTopPt)
    End Sub

    ''' <summary>
    ''' Back side button placket 4 wide, mirroring FrontSideButtonClosure with the opposite X
    ''' direction and angle signs; it reads the module's CbTopPt and adds stitching marks down the
    ''' centre of the placket.
    ''' </summary>
    Friend Sub BackSideButtonClosure(CbWaistPt As modStructures.Point2d, BSideWaist As modStructures.Point2d,
                                        BSideHip As modStructures.Point2d)

        Dim BPlacket As Double = 0

        BPlacket = 4
        ' LWaist other than 1 or 3 sets the height to 0, so the top and bottom points start at the
        ' waist height.
        Select Case udtStyle.LWaist
            Case 1
                dWaistHeight = udtSetting.WaistbandWidth * 2
            Case 3
                dWaistHeight = udtSetting.WaistbandWidth + 0.5
            Case Else
                dWaistHeight = 0
        End Select
        SsTopPt.X = BSideWaist.X
        SsTopPt.Y = BSideWaist.Y + dWaistHeight
        Dim BPlacketTopPt, BPlacketBottomPt As modStructures.Point2d
        ' Slanted waist or sweep 2: side top constructed with -gdRAngle, placket points found with
        ' distance -BPlacket toward CbTopPt and CbWaistPt.
        If (udtSetting.CbDrop <> udtSetting.SsDrop) Or (udtStyle.HemlineSweep = 2) Then
            Locate(BSideWaist, CbWaistPt, dWaistHeight, SsTopPt)
            LinePt(BSideWaist, SsTopPt, dWaistHeight, -gdRAngle, SsTopPt)
            Locate(SsTopPt, CbTopPt, -BPlacket, BPlacketTopPt)
            Locate(BSideWaist, CbWaistPt, -BPlacket, BPlacketBottomPt)
        Else
            ' Level waist: the top is 4 more in X than the side waist, e.g. side X -6 gives -2,
            ' while the bottom is still found along the waist line toward CbWaistPt.
            BPlacketTopPt.X = BSideWaist.X + BPlacket
            BPlacketTopPt.Y = BSideWaist.Y + dWaistHeight
            Locate(BSideWaist, CbWaistPt, -BPlacket, BPlacketBottomPt)
        End If

        Dim BPlacketExtPt As modStructures.Point2d
        ' HemlineSweep 2 builds the hip-level point with -gdRAngle; otherwise it sits below the
        ' placket bottom at BSideHip.Y.
        If udtStyle.HemlineSweep = 2 Then
            Locate(BSideHip, BSideWaist, BPlacket, BPlacketExtPt)
            LinePt(BSideHip, BPlacketExtPt, BPlacket, -gdRAngle, BPlacketExtPt)
        Else
            BPlacketExtPt.X = BPlacketBottomPt.X
            BPlacketExtPt.Y = BSideHip.Y
        End If

        ' The placket edge across the casing is drawn only when a casing exists, LWaist 1 or 3.
        If (udtStyle.LWaist = 1) Or (udtStyle.LWaist = 3) Then AddLineBP(BPlacketBottomPt, BPlacketTopPt)
        AddLineBP(BPlacketExtPt, BPlacketBottomPt)
        AddLineBP(BSideHip, BPlacketExtPt)

        ' Centre-line marks run through the midpoints of the hip edge, the waist edge and the top
        ' edge; P0, P1 and P2 are module fields overwritten here.
        LocateMid(BPlacketExtPt, BSideHip, P0)
        LocateMid(BSideWaist, BPlacketBottomPt, P1)
        LocateMid(SsTopPt, BPlacketTopPt, P2)
        DrawMarkings(P0, P1)
        DrawMarkings(P2, P1)

        AddLineBP(SsTopPt, BPlacketTopPt)
    End Sub

    ''' <summary>
    ''' Draws a front placket along the side seam, its depth set by the button width, from the waist
    ''' to the hem, with a centre marking and, for straight hems with seams, hemline marks.
    ''' </summary>
    Friend Sub FrontSideseamPlacket(FSideWaist As modStructures.Point2d, FSideHem As modStructures.Point2d)

        Dim dPocketDepth As Double
        ' Depth is two button widths plus 0.375 plus SeamAll, e.g. ButtonWidth 0.5 and SeamAll
        ' 0.375 give 1.75.
        dPocketDepth = (udtSetting.ButtonWidth * 2) + 0.375 + udtSetting.SeamAll
        ' These locals hide the module fields P1 and P2 inside this routine.
        Dim P1, P2 As modStructures.Point2d
        P1.X = FSideWaist.X - dPocketDepth
        P1.Y = FSideWaist.Y

        ' The waist edge of the placket is drawn for LWaist 2 or 4, and also for garment type 2
        ' regardless of LWaist.
        Select Case udtStyle.LWaist
            Case 2, 4
                AddLineBP(P1, FSideWaist)
        End Select
        If giGarmentType = 2 Then AddLineBP(P1, FSideWaist)
        ' P2 is dPocketDepth from the hem point, built from FSideHem toward FSideWaist with
        ' +gdRAngle.
        Locate(FSideHem, FSideWaist, dPocketDepth, P2)
        LinePt(FSideHem, P2, dPocketDepth, gdRAngle, P2)
        AddLineBP(P1, P2)
        ' Marking from the waist at half depth, e.g. side X -7 with depth 1.75 gives X -7.875, to
        ' the midpoint of the hem edge.
        dpP0.X = FSideWaist.X - (dPocketDepth / 2)
        dpP0.Y = FSideWaist.Y
        LocateMid(FSideHem, P2, dpP1)
        DrawMarkings(dpP0, dpP1)

        ' The hem edge of the placket is drawn when there is a centre front extension, any hemline
        ' treatment, or sweep 2.
        If (udtSetting.CfExtension <> 0) Or (udtStyle.HemlineTreatment > 0) Or (udtStyle.HemlineSweep = 2) Then AddLineBP(FSideHem, P2)
        ' With no extension, sweep 1 and a positive SeamAll, hemline marks HemWidth high go at the
        ' side and at half depth, and a plain line at the placket's far edge.
        If (udtSetting.CfExtension = 0) And (udtStyle.HemlineSweep = 1) And (udtSetting.SeamAll > 0) Then
            dpP1.X = FSideHem.X
            dpP1.Y = FSideHem.Y - udtSetting.HemWidth
            DrawHemline(FSideHem, dpP1)
            dpP0.X = FSideHem.X - dPocketDepth
            dpP0.Y = FSideHem.Y
            dpP1.X = dpP0.X
            dpP1.Y = FSideHem.Y - udtSetting.HemWidth
            AddLineBP(dpP0, dpP1)
            dpP0.X = FSideHem.X - (dPocketDepth / 2)
            dpP0.Y = FSideHem.Y
            dpP1.X = dpP0.X
            dpP1.Y = FSideHem.Y - udtSetting.HemWidth
            DrawHemline(dpP0, dpP1)
        End If

    End Sub

    ''' <summary>
    ''' Back counterpart of FrontSideseamPlacket, with the placket extending toward positive X and
    ''' -gdRAngle at the hem.
    ''' </summary>
    Friend Sub BackSideseamPlacket(BSideWaist As modStructures.Point2d, BSideHem As modStructures.Point2d)

        Dim dPocketDepth As Double
        ' Back depth uses one button width, e.g. ButtonWidth 0.5 and SeamAll 0.375 give 1.25.
        dPocketDepth = udtSetting.ButtonWidth + 0.375 + udtSetting.SeamAll
        Dim P1 As modStructures.Point2d
        P1.X = BSideWaist.X + dPocketDepth
        P1.Y = BSideWaist.Y
        Dim P2 As modStructures.Point2d
        Locate(BSideHem, BSideWaist, dPocketDepth, P2)
        LinePt(BSideHem, P2, dPocketDepth, -gdRAngle, P2)

        ' Waist edge for LWaist 2 or 4, and also for garment type 2 regardless of LWaist.
        Select Case udtStyle.LWaist
            Case 2, 4
                AddLineBP(P1, BSideWaist)
        End Select
        If giGarmentType = 2 Then AddLineBP(P1, BSideWaist)
        AddLineBP(P1, P2)

        ' Marking from half depth at the waist to the midpoint of the hem edge, e.g. side X -6 and
        ' depth 1.25 start at X -5.375.
        dpP0.X = BSideWaist.X + (dPocketDepth / 2)
        dpP0.Y = BSideWaist.Y
        LocateMid(BSideHem, P2, dpP1)
        DrawMarkings(dpP0, dpP1)

        ' Hem edge drawn when there is a centre back extension, any hemline treatment, or sweep 2.
        If (udtSetting.CbExtension <> 0) Or (udtStyle.HemlineTreatment > 0) Or (udtStyle.HemlineSweep = 2) Then AddLineBP(BSideHem, P2)

        ' With no extension, sweep 1 and positive SeamAll, all three hemline marks, at the side,
        ' the far edge and half depth, go through DrawHemline, unlike the front, which draws its
        ' far edge as a plain line.
        If (udtSetting.CbExtension = 0) And (udtStyle.HemlineSweep = 1) And (udtSetting.SeamAll > 0) Then
            dpP1.X = BSideHem.X
            dpP1.Y = BSideHem.Y - udtSetting.HemWidth
            DrawHemline(BSideHem, dpP1)
            dpP0.X = BSideHem.X + dPocketDepth
            dpP0.Y = BSideHem.Y
            dpP1.X = dpP0.X
            dpP1.Y = BSideHem.Y - udtSetting.HemWidth
            DrawHemline(dpP0, dpP1)
            dpP0.X = BSideHem.X + (dPocketDepth / 2)
            dpP0.Y = BSideHem.Y
            dpP1.X = dpP0.X
            dpP1.Y = BSideHem.Y - udtSetting.HemWidth
            DrawHemline(dpP0, dpP1)
        End If
    End Sub

#Region "Unused"
    Friend Sub DrawSkirtFrontCasingOLD()

        Dim dWaistHeight As Double = 0

        FExtension = 0
        gdFHemlineExt = 0

        dWaistHeight = udtSetting.WaistbandWidth + 0.5

        Dim SsTopPt, CfTopPt As modStructures.Point2d
        SsTopPt.X = FSideWaist.X
        SsTopPt.Y = FSideWaist.Y + dWaistHeight
        CfTopPt.X = CfWaistPt.X
        CfTopPt.Y = CfWaistPt.Y + dWaistHeight
        Dim SsMidPt, CfMidPt As modStructures.Point2d
        SsMidPt.X = FSideWaist.X
        SsMidPt.Y = FSideWaist.Y + (dWaistHeight / 2)
        CfMidPt.X = CfWaistPt.X + FExtension
        CfMidPt.Y = CfWaistPt.Y + (dWaistHeight / 2)

        DrawMarkings(CfWaistPt, FSideWaist)
        gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
        AddLineBP(FSideWaist, SsTopPt)
        AddLineBP(CfTopPt, SsTopPt)
        DrawMarkings(CfMidPt, SsMidPt)
        SsMidPt.X = FSideWaist.X
        SsMidPt.Y = FSideWaist.Y + 0.5
        CfMidPt.X = CfWaistPt.X
        CfMidPt.Y = CfWaistPt.Y + 0.5
        DrawMarkings(CfMidPt, SsMidPt)
        dpP0.X = CfMidPt.X - 0.5
        dpP0.Y = CfWaistPt.Y + 0.25
        CircleMarking(dpP0)
        dpP1.X = CfTopPt.X
        dpP1.Y = CfTopPt.Y
        AddLineBP(CfWaistPt, dpP1)
    End Sub
#End Region

#Region "big changes"
    ''' <summary>
    ''' Draws a front side placket 1 wide from the side waist to hip level. It overwrites the
    ''' module's SsTopPt with the placket's waist point, and WaistFit 1 without sweep 2 curves the
    ''' placket edge as an arc ending at hip level.
    ''' </summary>
    Friend Sub FrontSidePlacketClosure(CfWaistPt As modStructures.Point2d,
                                        FSideWaist As modStructures.Point2d, FSideHip As modStructures.Point2d)
        Dim FPlacket As Double = 0
        Dim FPlacketHemExtPt, PP3 As New modStructures.Point2d

        FPlacket = 1
        ' Slanted waist or sweep 2: the waist point is built from FSideWaist toward FSideHip with
        ' -gdRAngle; otherwise it is 1 less in X than the side waist.
        If (udtSetting.CfDrop <> udtSetting.SsDrop) Or (udtStyle.HemlineSweep = 2) Then
            Locate(FSideWaist, FSideHip, FPlacket, SsTopPt)
            LinePt(FSideWaist, SsTopPt, FPlacket, -gdRAngle, SsTopPt)
        Else
            SsTopPt.X = FSideWaist.X - FPlacket
            SsTopPt.Y = FSideWaist.Y
        End If

        ' Sweep 2 builds the hip-level point with +gdRAngle; otherwise it is 1 less in X than
        ' FSideHip at the same Y.
        If udtStyle.HemlineSweep = 2 Then
            Locate(FSideHip, FSideWaist, FPlacket, FPlacketHemExtPt)
            LinePt(FSideHip, FPlacketHemExtPt, FPlacket, gdRAngle, FPlacketHemExtPt)
        Else
            FPlacketHemExtPt.X = FSideHip.X - FPlacket
            FPlacketHemExtPt.Y = FSideHip.Y
        End If
        AddLineBP(SsTopPt, FSideWaist)
        ' WaistFit 1 with a sweep other than 2 draws an arc through a point 0.25 above the
        ' hip-level point, e.g. FSideHip (-8, -7) gives (-9, -6.75); every other case uses a
        ' straight edge.
        Select Case udtStyle.WaistFit
            Case 1
                Select Case udtStyle.HemlineSweep
                    Case 2
                        AddLineBP(SsTopPt, FPlacketHemExtPt)
                    Case Else
                        PP3.X = FSideHip.X - FPlacket
                        PP3.Y = FSideHip.Y + 0.25
                        AddArcBP(SsTopPt, PP3, FPlacketHemExtPt)
                End Select
            Case Else
                AddLineBP(SsTopPt, FPlacketHemExtPt)
        End Select
        AddLineBP(FSideHip, FPlacketHemExtPt)
    End Sub

    ''' <summary>
    ''' Back side placket 2 wide, mirroring FrontSidePlacketClosure with the opposite X direction
    ''' and angle signs, and also overwriting the module's SsTopPt.
    ''' </summary>
    Friend Sub BackSidePlacketClosure(CbWaistPt As modStructures.Point2d,
                                        BSideWaist As modStructures.Point2d, BSideHip As modStructures.Point2d)

        Dim BPlacket As Double = 0
        Dim BPlacketHemExtPt, PP3 As New modStructures.Point2d

        BPlacket = 2

        ' Slanted waist or sweep 2 builds the waist point with +gdRAngle; otherwise it is 2 more
        ' in X than BSideWaist.
        If (udtSetting.CbDrop <> udtSetting.SsDrop) Or ((udtStyle.HemlineSweep = 2)) Then
            Locate(BSideWaist, BSideHip, BPlacket, SsTopPt)
            LinePt(BSideWaist, SsTopPt, BPlacket, gdRAngle, SsTopPt)
        Else
            SsTopPt.X = BSideWaist.X + BPlacket
            SsTopPt.Y = BSideWaist.Y
        End If

        If udtStyle.HemlineSweep = 2 Then
            Locate(BSideHip, BSideWaist, BPlacket, BPlacketHemExtPt)
            LinePt(BSideHip, BPlacketHemExtPt, BPlacket, -gdRAngle, BPlacketHemExtPt)
        Else
            BPlacketHemExtPt.X = BSideHip.X + BPlacket
            BPlacketHemExtPt.Y = BSideHip.Y
        End If

        ' Arc mid point 2 more in X and 0.25 above BSideHip, e.g. (-6, -7) gives (-4, -6.75); it
        ' is computed for every case but only the WaistFit 1, non-sweep-2 branch draws the arc.
        PP3.X = BSideHip.X + BPlacket
        PP3.Y = BSideHip.Y + 0.25
        AddLineBP(SsTopPt, BSideWaist)
        Select Case udtStyle.WaistFit
            Case 1
                Select Case udtStyle.HemlineSweep
                    Case 2
                        AddLineBP(SsTopPt, BPlacketHemExtPt)
                    Case Else
                        AddArcBP(SsTopPt, PP3, BPlacketHemExtPt)
                End Select
            Case Else
                AddLineBP(SsTopPt, BPlacketHemExtPt)
        End Select
        AddLineBP(BSideHip, BPlacketHemExtPt)
    End Sub
#End Region

End Module
