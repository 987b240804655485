' Picks and draws the skirt part of sheath pattern pieces: plain front and back, princess,
' princess panel and action-pleat back. Each dispatcher routes on hem shape, garment type, length,
' hemline sweep and style name to one drafting routine. The plain dispatchers first store the side
' hip point in the module fields FSideHip and BSideHip, so SheathStraightSkirtFront, when reached
' from DrawSheathFrontSkirt, reads the FSideHip just set. SheathStraightSkirtFront then sets the
' CAD layer and color, finds the hem points and draws the side seam from waist through hip to hem.
' It finishes with the hem shape or train, a crotch tuck and a front kick pleat. The waist sits at
' Y 0 with depths going negative, and giFBodySide puts the side on negative X (0 or 2) or positive
' X (1).
Partial Module modSheathSkirts

    ''' <summary>
    ''' Some routines below take parameters named FSideWaist, FHip, BSideWaist, BHip, iLayerNum and
    ''' colLayerColor. These hide the same-named fields, so inside those routines every use of those
    ''' names refers to the parameter, not the field.
    ''' </summary>
    Private colLayerColor As Color
    Private FExtension As Double = 0
    Private BExtension As Double = 0
    Private FDartPt As Point2d = Nothing
    Private BDartPt As Point2d = Nothing
    Private FCenterHem As Point2d = Nothing
    Private BCenterHem As Point2d = Nothing
    Private SideFrontHem As Point2d = Nothing
    Private SideBackHem As Point2d = Nothing
    Private PleatSidePt As Point2d = Nothing
    Private SideFLDartPoint As Point2d = Nothing
    Private SideBLDartPoint As Point2d = Nothing
    Private FSideWaist As Point2d = Nothing
    ''' <summary>
    ''' dpP0 and dpP1 are scratch points. They are overwritten before each use, as an anchor at the
    ''' centre line or as the middle point of a side-seam arc.
    ''' </summary>
    Private dpP0 As Point2d = Nothing
    Private dpP1 As Point2d = Nothing
    Private dpP2 As Point2d = Nothing
    Private FLDartPoint As Point2d = Nothing
    Private BLDartPoint As Point2d = Nothing
    Private FMidHip As Point2d = Nothing
    Private BMidHip As Point2d = Nothing
    ''' <summary>
    ''' Shared between routines: DrawSheathFrontSkirt sets it to the side hip point, and
    ''' SheathStraightSkirtFront reads it, may adjust it, and draws through it.
    ''' </summary>
    Private FSideHip As Point2d = Nothing
    Private HemAllowance As Double = 0
    Private dFlareAngle As Double = 0
    Private LegLength As Double = 0
    Private FWaist As Double = 0
    ''' <summary>
    ''' CfHem and FSideHem are the centre-front and side hem points filled by the hemline routines.
    ''' When a branch skips those routines, they keep whatever an earlier call left in them.
    ''' </summary>
    Private CfHem As Point2d = Nothing
    Private CbHem As Point2d = Nothing
    Private dAngle As Double = 0
    Private FSideHem As Point2d = Nothing
    Private BSideHem As Point2d = Nothing
    ''' <summary>
    ''' Set by DrawSheathBackSkirt to the back side hip point before any back skirt routine is
    ''' called.
    ''' </summary>
    Private BSideHip As Point2d = Nothing
    Private FArmDepth As Point2d = Nothing
    Private BSideWaist As Point2d = Nothing
    Private P0 As Point2d = Nothing
    Private P1 As Point2d = Nothing
    Private P2 As Point2d = Nothing
    Private P3 As Point2d = Nothing
    Private P4 As Point2d = Nothing
    Private FrontFinLength As Double = 0
    Private BackFinLength As Double = 0
    Private SideFrontFinLength As Double = 0
    Private FHip As Double = 0
    Private BHip As Double = 0
    Private BWaist As Double = 0
    Private iLayerNum As Integer = 0


    ''' <summary>
    ''' Puts the front side hip on the hip line, mirrored by body side, then routes to the
    ''' shirt-tail, straight, gathered-side or flared front skirt routine. A HemlineSweep outside 1
    ''' to 4 draws no skirt here.
    ''' </summary>
    Friend Sub DrawSheathFrontSkirt(ByVal FSideWaist As Point2d, ByVal FHip As Double,
                                    ByVal iLayerNum As Integer, ByVal colLayerColor As Color)

        Select Case giFBodySide
            ' For sides 0 and 2 the side lies on negative X, so FHip 10 with HipDepth 8 gives the
            ' side hip at (-10, -8).
            Case 0, 2
                FSideHip.X = -FHip
                FSideHip.Y = -udtSetting.HipDepth
            Case 1
                ' For the right side, the waist X is forced positive and the hip goes to +FHip, so
                ' the side seam mirrors onto positive X.
                FSideWaist.X = Math.Abs(FSideWaist.X)
                FSideHip.X = FHip
                FSideHip.Y = -udtSetting.HipDepth
        End Select
        Select Case udtStyle.HemShape
            ' Shirt-tail hems are drawn entirely by modDrawHemShapes. Nothing after this Select
            ' runs for either side, so the Exit Sub on side 1 ends the routine the same way the 0
            ' and 2 branch does.
            Case 2 ' Shirt Tail
                Select Case giFBodySide
                    Case 0, 2
                        modDrawHemShapes.SheathShirtTailHemShapeFront(FSideWaist, FHip)
                    Case 1
                        modDrawHemShapes.SheathShirtTailRightHemShapeFront(FSideWaist, FHip)

                        Exit Sub
                End Select

            Case Else
                Select Case giGarmentType

                    ' Only garment types 3 and 16 check length and the "Gathered Side" style.
                    ' Every other garment type goes by sweep alone.
                    Case 3, 16

                        ' ULength 4 always gets the straight skirt whatever the sweep. Exit Select
                        ' leaves the garment-type Select, so the sweep test below is skipped.
                        If udtStyle.ULength = 4 Then
                            SheathStraightSkirtFront(FSideWaist, FHip, iLayerNum, colLayerColor)
                            Exit Select
                        End If
                        Select Case udtStyle.HemlineSweep

                            ' Sweeps 1, 3 and 4 share the straight construction and only sweep 2
                            ' is flared.
                            Case 1, 3, 4
                                Select Case udtStyleText.UStyle
                                    Case "Gathered Side"
                                        SheathGatheredSideSkirtFront(FSideWaist)
                                    Case Else
                                        SheathStraightSkirtFront(FSideWaist, FHip, iLayerNum, colLayerColor)
                                End Select

                            Case 2
                                SheathFlaredSkirtFront(FSideWaist, iLayerNum, colLayerColor)
                        End Select

                    Case Else
                        Select Case udtStyle.HemlineSweep

                            Case 1, 3, 4
                                SheathStraightSkirtFront(FSideWaist, FHip, iLayerNum, colLayerColor)

                            Case 2
                                SheathFlaredSkirtFront(FSideWaist, iLayerNum, colLayerColor)
                        End Select
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Back version of DrawSheathFrontSkirt. The back hip X is measured from the far edge of the
    ''' body width instead of from X 0.
    ''' </summary>
    Friend Sub DrawSheathBackSkirt(ByVal BSideWaist As Point2d, ByVal BHip As Double, ByVal iLayerNum As Integer, ByVal colLayerColor As Color)
        Select Case giBBodySide
            ' Sides 0 and 2 step back inward from -gdBodyWidth, and side 1 steps further out. For
            ' example, gdBodyWidth 20 and BHip 10 give X -10 for sides 0 and 2 but -30 for side 1,
            ' both at the hip depth.
            Case 0, 2
                BSideHip.X = -(gdBodyWidth - BHip)
                BSideHip.Y = -udtSetting.HipDepth
            Case 1
                BSideHip.X = -(gdBodyWidth + BHip)
                BSideHip.Y = -udtSetting.HipDepth
        End Select
        Select Case udtStyle.HemShape
            Case 2  ' Shirt Tail
                ' As on the front, a shirt-tail hem is handed whole to modDrawHemShapes and
                ' nothing more is drawn here.
                Select Case giBBodySide
                    Case 0, 2
                        modDrawHemShapes.SheathShirtTailHemShapeBack(BSideWaist, BHip)
                    Case 1
                        modDrawHemShapes.SheathShirtTailRightHemShapeBack(BSideWaist, BHip)

                        Exit Sub
                End Select

            Case Else
                Select Case giGarmentType

                    Case 3, 16

                        If udtStyle.ULength = 4 Then
                            SheathStraightSkirtBack(BSideWaist, BHip, iLayerNum, colLayerColor)
                            ' Exit Select leaves the garment-type Select, so ULength 4 never
                            ' reaches the sweep or gathered-side choice.
                            Exit Select
                        End If
                        Select Case udtStyle.HemlineSweep

                            Case 1, 3, 4
                                Select Case udtStyleText.UStyle
                                    Case "Gathered Side"
                                        SheathGatheredSideSkirtBack(BSideWaist)
                                    Case Else
                                        SheathStraightSkirtBack(BSideWaist, BHip, iLayerNum, colLayerColor)
                                End Select

                            Case 2
                                SheathFlaredSkirtBack(BSideWaist, iLayerNum, colLayerColor)
                        End Select

                    Case Else
                        Select Case udtStyle.HemlineSweep

                            Case 1, 3, 4
                                SheathStraightSkirtBack(BSideWaist, BHip, iLayerNum, colLayerColor)

                            Case 2
                                SheathFlaredSkirtBack(BSideWaist, iLayerNum, colLayerColor)
                        End Select
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Routes a princess-seamed front skirt, passing on the under-dart point and both waist dart
    ''' points. Unlike the plain dispatchers, any sweep other than 1, 3 or 4 falls to the flared
    ''' version, so an unexpected sweep value still draws a skirt.
    ''' </summary>
    Friend Sub DrawSheathPrincessFrontSkirt(ByVal FUDartPoint As Point2d, ByVal WaistRightDart As Point2d, ByVal WaistLeftDart As Point2d, ByVal FSideWaist As Point2d, ByVal FHip As Double)

        Select Case udtStyle.HemShape

            ' Shirt tail goes straight to the hem-shape module, with no garment-type or length
            ' check.
            Case 2 ' Shirt Tail

                modDrawHemShapes.SheathPrincessShirtTailHemShapeFront(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)

                Exit Sub

            Case Else

                Select Case giGarmentType

                    Case 3, 16
                        ' ULength 4 forces the straight princess skirt and skips the sweep test
                        ' for garment types 3 and 16.
                        If udtStyle.ULength = 4 Then
                            SheathPrincessStraightSkirtFront(WaistRightDart, WaistLeftDart, FUDartPoint, FSideWaist, FHip)
                            Exit Select
                        End If

                        Select Case udtStyle.HemlineSweep

                            Case 1, 3, 4

                                Select Case udtStyleText.UStyle
                                    Case "Gathered Side"
                                        SheathPrincessGatheredSideSkirtFront(FSideWaist, WaistRightDart, WaistLeftDart)
                                    Case Else
                                        SheathPrincessStraightSkirtFront(WaistRightDart, WaistLeftDart, FUDartPoint, FSideWaist, FHip)

                                End Select
                                ' Exit Select here leaves the sweep Select, which would end anyway
                                ' after this case.
                                Exit Select

                            Case Else
                                SheathPrincessFlaredSkirtFront(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)

                        End Select


                    Case Else
                        Select Case udtStyle.HemlineSweep

                            Case 1, 3, 4

                                SheathPrincessStraightSkirtFront(WaistRightDart, WaistLeftDart, FUDartPoint, FSideWaist, FHip)

                                Exit Select
                            Case Else

                                SheathPrincessFlaredSkirtFront(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)

                        End Select
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Back twin of DrawSheathPrincessFrontSkirt with the same routing. The flared calls pass
    ''' WaistLeftDart before WaistRightDart, while the straight calls pass WaistRightDart first, so
    ''' keep that order when editing either call.
    ''' </summary>
    Friend Sub DrawSheathPrincessBackSkirt(ByVal BUDartPoint As Point2d, ByVal WaistRightDart As Point2d, ByVal WaistLeftDart As Point2d, ByVal BSideWaist As Point2d, ByVal BHip As Double)

        Select Case udtStyle.HemShape

            Case 2      ' Shirt Tail

                modDrawHemShapes.SheathPrincessShirtTailHemShapeBack(BUDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)

                Exit Sub

            Case Else

                Select Case giGarmentType

                    Case 3, 16
                        ' Same rule as the front: ULength 4 on garment types 3 and 16 always gives
                        ' the straight back skirt.
                        If udtStyle.ULength = 4 Then
                            SheathPrincessStraightSkirtBack(BUDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)
                            Exit Select
                        End If

                        Select Case udtStyle.HemlineSweep

                            Case 1, 3, 4
                                Select Case udtStyleText.UStyle
                                    Case "Gathered Side"
                                        SheathPrincessGatheredSideSkirtBack(BSideWaist, WaistRightDart, WaistLeftDart)
                                    Case Else
                                        SheathPrincessStraightSkirtBack(BUDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)

                                End Select
                                Exit Select

                            ' Any sweep not matched above, including values outside 1 to 4, draws
                            ' the flared back skirt.
                            Case Else
                                SheathPrincessFlaredSkirtBack(BUDartPoint, WaistLeftDart, WaistRightDart, BSideWaist, BHip)

                        End Select

                    Case Else
                        Select Case udtStyle.HemlineSweep

                            Case 1, 3, 4
                                SheathPrincessStraightSkirtBack(BUDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)

                            Case Else
                                SheathPrincessFlaredSkirtBack(BUDartPoint, WaistLeftDart, WaistRightDart, BSideWaist, BHip)

                        End Select
                End Select
        End Select
    End Sub


    ''' <summary>
    ''' Routes a princess-panel front, which carries separate side-panel dart points. Garment type 3
    ''' is always straight, with no length, sweep or style check. Other garment types choose
    ''' straight or flared by sweep.
    ''' </summary>
    Friend Sub DrawSheathPrincessPanelFrontSkirt(ByVal FUDartPoint As Point2d, ByVal SideFUDartPoint As Point2d, ByVal WaistRightDart As Point2d,
                                                 ByVal SideWaistRightDart As Point2d, ByVal WaistLeftDart As Point2d, ByVal SideWaistLeftDart As Point2d, ByVal FSideWaist As Point2d, ByVal FHip As Double)

        Select Case giGarmentType
            Case 3
                SheathPrincessPanelStraightSkirtFront(WaistRightDart, WaistLeftDart, SideWaistRightDart, SideWaistLeftDart, FUDartPoint, SideFUDartPoint, FSideWaist, FHip)

            Case Else
                Select Case udtStyle.HemlineSweep

                    Case 1, 3, 4

                        SheathPrincessPanelStraightSkirtFront(WaistRightDart, WaistLeftDart, SideWaistRightDart, SideWaistLeftDart, FUDartPoint, SideFUDartPoint, FSideWaist, FHip)

                    Case Else

                        SheathPrincessPanelFlaredSkirtFront(FUDartPoint, SideFUDartPoint, WaistRightDart, WaistLeftDart, SideWaistRightDart, SideWaistLeftDart, FSideWaist, FHip)

                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Back panel twin of DrawSheathPrincessPanelFrontSkirt. The flared call swaps the left and
    ''' right waist dart arguments compared with the straight call.
    ''' </summary>
    Friend Sub DrawSheathPrincessPanelBackSkirt(ByVal BUDartPoint As Point2d, ByVal SideBUDartPoint As Point2d, ByVal WaistRightDart As Point2d,
                                                ByVal SideWaistRightDart As Point2d, ByVal WaistLeftDart As Point2d, ByVal SideWaistLeftDart As Point2d, ByVal BSideWaist As Point2d, ByVal BHip As Double)

        Select Case giGarmentType
            Case 3
                SheathPrincessPanelStraightSkirtBack(BUDartPoint, SideBUDartPoint, WaistRightDart, WaistLeftDart, SideWaistRightDart, SideWaistLeftDart, BSideWaist, BHip)

            Case Else

                Select Case udtStyle.HemlineSweep

                    Case 1, 3, 4
                        SheathPrincessPanelStraightSkirtBack(BUDartPoint, SideBUDartPoint, WaistRightDart, WaistLeftDart, SideWaistRightDart, SideWaistLeftDart, BSideWaist, BHip)

                    Case Else
                        SheathPrincessPanelFlaredSkirtBack(BUDartPoint, SideBUDartPoint, WaistLeftDart, WaistRightDart, SideWaistRightDart, SideWaistLeftDart, BSideWaist, BHip)

                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Routes the back skirt with an action pleat, using the mid back side waist as an extra
    ''' anchor. Garment type 2, not 3, is the one that is always straight here.
    ''' </summary>
    Friend Sub DrawSheathActionPleatBackSkirt(ByVal MidBSideWaist As Point2d, ByVal BSideWaist As Point2d, ByVal BHip As Double)

        Select Case giGarmentType
            Case 2
                SheathActionPleatStraightSkirtBack(MidBSideWaist, BSideWaist, BHip)

            Case Else

                Select Case udtStyle.HemlineSweep

                    Case 1, 3, 4
                        SheathActionPleatStraightSkirtBack(MidBSideWaist, BSideWaist, BHip)

                    Case Else
                        SheathActionPanelFlaredSkirtBack(MidBSideWaist, BSideWaist, BHip)

                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Drafts the straight front skirt. It sets the drawing layer and color, settles the side waist
    ''' and hip, finds the hem points, and draws the side seam in one of four cases by hem depth. It
    ''' then adds the hem shape or train, an optional crotch tuck and an optional kick pleat.
    ''' FSideWaist and FHip here are the parameters, but FSideHip is the shared field set by the
    ''' caller.
    ''' </summary>
    Friend Sub SheathStraightSkirtFront(FSideWaist As Point2d, FHip As Double, iLayerNum As Integer, colLayerColor As Color)

        ' The side-placket version draws on layer 100 with colUFront, ignoring the layer and color
        ' passed in.
        If udtStyleText.UStyle = "Side Placket" Then
            SheathStraightSkirtFrontForSidePlacket(FSideWaist, FHip, 100, colUFront)

        Else

            ' All lines and arcs added below go to this layer and color, so these must be set
            ' before any drawing call.
            gActiveCAD.SetLayer(-1, iLayerNum)
            gActiveCAD.SetColor(-1, colLayerColor)

            ' WaistFit 2 makes the side waist and side hip share one X, so the seam drops straight
            ' from waist to hip. Other fits keep the hip from the caller.
            If udtStyle.WaistFit = 2 Then
                ' For a short dress of garment type 3, both points move to the stored front side
                ' waist X. For a short length on other garment types, FSideHip.X is left as it
                ' was.
                If udtStyle.ULength = 3 Then        ' If dress short 
                    Select Case giGarmentType
                        Case 3
                            FSideWaist.X = gdpFSideWaist.X
                            FSideHip.X = gdpFSideWaist.X
                    End Select
                Else
                    FSideHip.X = FSideWaist.X
                End If
                ' The hip is put back on the hip line so the depth tests below compare against the
                ' right level.
                FSideHip.Y = -udtSetting.HipDepth
            End If
            ' Garment type 1 also gets reference markings from the centre line at X 0. Each call
            ' labels its line through gsPieceName, so the name is set just before each
            ' DrawSloperMarkings call.
            If giGarmentType = 1 Then
                ' draw straight line through original hip points.
                dpP0.X = 0
                dpP0.Y = 0
                gsPieceName = "Waist Line"
                ' Draws the waist marking from the centre (0, 0) to the side waist, passing X -2
                ' as the third argument.
                DrawSloperMarkings(dpP0, FSideWaist, dpP0.X - 2)
                dpP0.X = 0
                ' Draws the hip marking from the centre at hip depth to the side hip.
                dpP0.Y = FSideHip.Y
                gsPieceName = "Hip Line"
                DrawSloperMarkings(dpP0, FSideHip, dpP0.X - 2)
            End If
            Select Case giGarmentType
                Case 3

                    ' For garment type 3 the component flag decides whether hem points are found.
                    ' Flags other than 1, 2, 3 and 5 leave CfHem and FSideHem as an earlier call
                    ' left them.
                    Select Case giComponentFlag

                        Case 1, 2, 3

                            ' Calc hem
                            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

                        Case 5
                            Select Case udtStyle.HemShape
                                ' The sideways fish tail takes its hem from GetFrontFishTailHem
                                ' only on side 0. On sides 1 and 2 the hem points keep their prior
                                ' values.
                                Case 8
                                    ' sideways fish tail

                                    If giFBodySide = 0 Then
                                        GetFrontFishTailHem(CfHem, FSideHem)
                                    End If
                                Case Else
                                    CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
                            End Select
                    End Select

                Case Else
                    Select Case udtStyle.HemShape
                        Case 8
                            '  sideways fish tail

                            If giFBodySide = 0 Then
                                GetFrontFishTailHem(CfHem, FSideHem)
                            End If
                        Case Else
                            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
                    End Select
            End Select

            ' now draw the side seam
            If FSideHem.Y >= -udtSetting.LFDartLength Then

                ' 1. The side hem is above the skirt dart
                If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then

                    ' if there is a raised or lowered waist line then ...
                    CalcFrontSideHemInt(FSideWaist, FSideHip, FSideHem)
                End If
                ' Sides 0 and 2 use negative X, so "waist further out than hem" means waist X is
                ' less than hem X. Side 1 flips the comparison.
                Select Case giFBodySide
                    Case 0, 2
                        If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then

                            ' if the side waist point is behind the hip line
                            If FSideWaist.X < FSideHem.X Then
                                ' A waist already as wide as or wider than the hem gets a straight
                                ' seam. Here and in the other cases, no seam is drawn when waist
                                ' and hem share a height.
                                If FSideWaist.Y <> FSideHem.Y Then AddLineBP(FSideWaist, FSideHem)
                            ElseIf Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                                If FSideWaist.Y <> FSideHem.Y Then AddLineBP(FSideWaist, FSideHem)
                            Else
                                ' When the hem sticks out past the waist by 0.1 or more, the seam
                                ' becomes an arc through a point 0.25 above the hem at the hem's
                                ' X. For example, waist (-9, 0) and hem (-10, -3) on side 0 curve
                                ' through (-10, -2.75).
                                dpP1.X = FSideHem.X
                                dpP1.Y = FSideHem.Y + 0.25
                                AddArcBP(FSideWaist, dpP1, FSideHem)
                            End If
                        Else
                            ' Fits other than 1 and 3 always get a straight waist-to-hem seam.
                            If FSideWaist.Y <> FSideHem.Y Then AddLineBP(FSideWaist, FSideHem)
                        End If
                    Case 1
                        If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then

                            ' if the side waist point is behind the hip line
                            If FSideWaist.X > FSideHem.X Then
                                If FSideWaist.Y <> FSideHem.Y Then AddLineBP(FSideWaist, FSideHem)
                            ElseIf Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                                If FSideWaist.Y <> FSideHem.Y Then AddLineBP(FSideWaist, FSideHem)
                            Else
                                dpP1.X = FSideHem.X
                                dpP1.Y = FSideHem.Y + 0.25
                                AddArcBP(FSideWaist, dpP1, FSideHem)
                            End If
                        Else
                            If FSideWaist.Y <> FSideHem.Y Then AddLineBP(FSideWaist, FSideHem)
                        End If
                End Select
            ElseIf FSideHem.Y = -udtSetting.HipDepth Then   ' if falls on the hip line then straighten hip

                FSideHem.Y = FSideHip.Y
                Select Case giFBodySide
                    Case 0, 2
                        If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then

                            ' if the side waist point is behind the hip line
                            If FSideWaist.X < FSideHem.X Then
                                If FSideWaist.Y <> FSideHem.Y Then AddLineBP(FSideWaist, FSideHem)
                            ElseIf Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                                If FSideWaist.Y <> FSideHem.Y Then AddLineBP(FSideWaist, FSideHem)
                            Else
                                dpP1.X = FSideHem.X
                                dpP1.Y = FSideHem.Y + 0.25
                                AddArcBP(FSideWaist, dpP1, FSideHem)
                            End If
                        Else
                            If FSideWaist.Y <> FSideHem.Y Then AddLineBP(FSideWaist, FSideHem)
                        End If
                    Case 1
                        If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then

                            If FSideWaist.X > FSideHem.X Then
                                If FSideWaist.Y <> FSideHem.Y Then AddLineBP(FSideWaist, FSideHem)
                            ElseIf Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                                If FSideWaist.Y <> FSideHem.Y Then AddLineBP(FSideWaist, FSideHem)
                            Else
                                dpP1.X = FSideHem.X
                                dpP1.Y = FSideHem.Y + 0.25
                                AddArcBP(FSideWaist, dpP1, FSideHem)
                            End If
                        Else
                            If FSideWaist.Y <> FSideHem.Y Then AddLineBP(FSideWaist, FSideHem)
                        End If
                End Select

            ElseIf FSideHem.Y > -udtSetting.HipDepth Then   ' 3. side hem point is deeper than the skirt dart

                If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then CalcFrontSideHemInt(FSideWaist, FSideHip, FSideHem)

                Select Case giFBodySide
                    Case 0, 2
                        If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then

                            ' if the side waist point is behind the hip line
                            If FSideWaist.X < FSideHem.X Then
                                If FSideWaist.Y <> FSideHem.Y Then AddLineBP(FSideWaist, FSideHem)
                            ElseIf Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                                If FSideWaist.Y <> FSideHem.Y Then AddLineBP(FSideWaist, FSideHem)
                            Else
                                dpP1.X = FSideHem.X
                                dpP1.Y = FSideHem.Y + 0.25
                                AddArcBP(FSideWaist, dpP1, FSideHem)
                            End If
                        Else
                            If FSideWaist.Y <> FSideHem.Y Then AddLineBP(FSideWaist, FSideHem)
                        End If
                    Case 1
                        If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then

                            ' if the side waist point is behind the hip line
                            If FSideWaist.X > FSideHem.X Then
                                If FSideWaist.Y <> FSideHem.Y Then AddLineBP(FSideWaist, FSideHem)
                            ElseIf Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                                If FSideWaist.Y <> FSideHem.Y Then AddLineBP(FSideWaist, FSideHem)
                            Else
                                dpP1.X = FSideHem.X
                                dpP1.Y = FSideHem.Y + 0.25
                                AddArcBP(FSideWaist, dpP1, FSideHem)
                            End If
                        Else
                            If FSideWaist.Y <> FSideHem.Y Then AddLineBP(FSideWaist, FSideHem)
                        End If
                End Select
            Else

                ' 2. If the side hem is below the skirt dart then the front side waist, hip and hem
                ' should be in a straight line

                dpP1.X = FSideHip.X
                ' The hem is below the hip, so the seam is drawn in two parts: waist to hip, then
                ' hip to hem. dpP1, 0.25 above the hip, is the middle point if the upper part must
                ' curve.
                dpP1.Y = FSideHip.Y + 0.25
                Select Case giFBodySide
                    Case 0, 2
                        ' anchor waist line to front hip point
                        If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then
                            ' Same straight-or-arc rule as above, now judged against the hip point
                            ' instead of the hem.
                            If FSideWaist.X < FSideHip.X Then
                                AddLineBP(FSideWaist, FSideHip)
                            ElseIf Math.Abs(FSideHip.X - FSideWaist.X) < 0.1 Then
                                AddLineBP(FSideWaist, FSideHip)
                            Else
                                AddArcBP(FSideWaist, dpP1, FSideHip)
                            End If
                        Else
                            ' Fits other than 1 and 3 join waist and hip with a straight line, so
                            ' waist, hip and hem make two straight segments.
                            AddLineBP(FSideWaist, FSideHip)
                        End If
                    Case 1
                        If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then
                            If FSideWaist.X > FSideHip.X Then
                                AddLineBP(FSideWaist, FSideHip)
                            ElseIf Math.Abs(FSideHip.X - FSideWaist.X) < 0.1 Then
                                AddLineBP(FSideWaist, FSideHip)
                            Else
                                AddArcBP(FSideWaist, dpP1, FSideHip)
                            End If
                        Else
                            AddLineBP(FSideWaist, FSideHip)
                        End If
                End Select

                ' draw front side seam from hip to hem
                Select Case udtStyle.HemShape
                    ' For the side fish tail on side 1, the hem X sign is flipped so the lower
                    ' seam lands on the positive-X side.
                    Case 8 ' Side Fish Tail Hem
                        If giFBodySide = 1 Then FSideHem.X = -FSideHem.X
                End Select
                ' A side-seam box pleat replaces the plain hip-to-hem line and is built between
                ' the same two points.
                If udtStyle.SsBoxPleat Then
                    DrawSkirtFrontSideBoxPleat(FSideHip, FSideHem)
                Else
                    AddLineBP(FSideHip, FSideHem)
                End If
            End If

            ' store front side hem position
            Select Case udtStyleText.UStyle

                ' The kaftan styles only record the side hem in gdpFSideHem and return, so they
                ' get no hem shape, train, crotch tuck or kick pleat from this routine.
                Case "Kaftan Asymmetrical", "Kaftan One Shoulder", "Kaftan 1"
                    gdpFSideHem.X = FSideHem.X
                    gdpFSideHem.Y = FSideHem.Y
                    Exit Sub
            End Select

            Select Case giGarmentType

                Case 3
                    ' For garment type 3, ULength 4 always takes the plain hem shapes and never a
                    ' cut-on train.
                    If udtStyle.ULength = 4 Then
                        SkirtFrontHemShapes(CfHem, FSideHem)
                    Else

                        ' TrainStyle 1 extends the hem into a cut-on train. Every other train
                        ' value draws the normal hem shape between centre and side hem.
                        Select Case udtStyle.TrainStyle

                            Case 1          ' cut on train
                                CutOnTrainStraightFront(CfHem, FSideHem)

                            Case Else
                                SkirtFrontHemShapes(CfHem, FSideHem)
                        End Select
                    End If

                Case Else
                    Select Case udtStyle.TrainStyle

                        Case 1      ' cut on train
                            CutOnTrainStraightFront(CfHem, FSideHem)
                        Case Else
                            SkirtFrontHemShapes(CfHem, FSideHem)

                    End Select
            End Select

            ' These styles never get the crotch tuck. The empty case exists only to exclude them.
            Select Case udtStyleText.UStyle
                Case "Peasant", "One Shoulder", "Criss Cross", "Bias Cut Slip"
                Case Else
                    ' add crotch tuck for a seated figure
                    If udtMeas.SeatedFigure = True And udtStyle.ULength <> 4 And udtSetting.FinLength > udtSetting.HipDepth + 4 Then
                        ' The tuck runs along the hip line from the centre front at X 0 to the
                        ' side hip.
                        dpP0.X = 0
                        dpP0.Y = FSideHip.Y
                        DrawSkirtCrotchTuck(dpP0, FSideHip)
                    End If
            End Select

            ' The kick pleat is placed from the centre-front hem depth, so CfHem must already hold
            ' the value set above.
            If udtStyle.FKickPleat Then DrawFrontKickPleat(CfHem.Y)

        End If
    End Sub

End Module
