' Builds the dress bodice pattern pieces in the CAD drawing: the front on layer 100, the back on
' layer 104 and an inset yoke on layer 131. Each Friend routine follows the same order. It loads
' lengths and body measurements into module fields, sets Depth from the Cf measurement, and
' computes side seam, dart and armhole points. It then draws the neckline, shoulder, armhole, side
' seam and waist or hem, and finally adds the label, seams and any piece separation. Points move
' between the calls through the module fields and shared globals. Front routines set
' gdFSideseamLength, and the back routines read it, so a front routine must run before its back
' routine. Several fronts draw a second, mirrored half by negating X coordinates after giFBodySide
' is set to 1.
Imports CadEngine4Cam
Imports DevExpress.RichEdit.Export.Rtf
Imports DevExpress.Utils.Internal

Module modDressBodices

    '' Started: 10/02/2023
    Private colLayerColor As Color
    ''' <summary>
    ''' Filled only by GetSkirtFinLength in the gathered front and back, together with
    ''' SideBackFinLength.
    ''' </summary>
    Private SideFrontFinLength As Double = 0.0
    Private SideBackFinLength As Double = 0.0
    Private FLDartPoint As Point2d
    Private BLDartPoint As Point2d
    Private BArmDepth As Point2d
    Private BNeckPt As Point2d
    Private BUDartPoint As Point2d
    Private FArmDepth As Point2d
    Private ArmscyeTop As Point2d
    Private ArmscyeBottom As Point2d
    Private ShoulderLeft As Point2d
    Private ShoulderRight As Point2d

    Private NeckPt As Point2d
    Private ShoulderPt As Point2d

    'lower armhole
    Private LArmMid As Point2d
    'upper armhole
    Private UarmMid As Point2d
    Private CfNeckPt As Point2d
    ''' <summary>
    ''' P0 and P1 are scratch points that hold intermediate seam and marking positions inside the
    ''' gathered and criss-cross fronts.
    ''' </summary>
    Private P0 As Point2d
    Private P1 As Point2d
    ''' <summary>
    ''' Width of the waist dart in DressXDartFront, computed there as FHip - 0.75 - FWaist.
    ''' </summary>
    Private FWDart As Double = 0.0
    ''' <summary>
    ''' Receives the result of gActiveCAD.Last in the one-shoulder routines.
    ''' </summary>
    Private bReturnVal As Boolean = False
    ''' <summary>
    ''' Angle of the side bust dart at FUDartPoint. Several routines use it to swing points about
    ''' the dart point, and DrawDressFrontSideseam reads it in case 3.
    ''' </summary>
    Private SideDartAngle As Double = 0.0
    Private SideDartCenter As Point2d
    Private SideDartPt As Point2d
    Private WaistDartPt As Point2d
    Private WaistDartAngle As Double = 0.0
    Private WaistDartCenter As Point2d
    Private SideTop As Point2d
    Private SideBottom As Point2d
    Private WaistLeftDart As Point2d
    Private WaistRightDart As Point2d
    'Chest
    Private BChest As Double = 0.0
    Private BSideWaist As Point2d
    ''' <summary>
    ''' dpP0 and dpP1 are reused scratch points for construction lines, arc middles and label
    ''' anchors, so their values are only valid right after they are set.
    ''' </summary>
    Private dpP0 As Point2d
    Private dpP1 As Point2d
    Private dpP2 As Point2d
    'Chest
    Private FChest As Double = 0.0
    ''' <summary>
    ''' Bodice depth. It is first set to two thirds of udtMeas.Cf, and the no-dart and pleated
    ''' fronts then shift it.
    ''' </summary>
    Private Depth As Double
    'waist
    Private FWaist As Double = 0.0
    Private FSideWaist As Point2d
    Private FUDartPoint As Point2d
    ''' <summary>
    ''' Scratch distance, usually a point's distance from FUDartPoint, passed to LinePt so that a
    ''' swung point keeps its distance from the pivot.
    ''' </summary>
    Private LegLength As Double
    Private FrontFinLength As Double = 0.0
    Private BackFinLength As Double = 0.0
    Private FHip As Double = 0.0
    Private BHip As Double = 0.0
    ''' <summary>
    ''' Angle used to swing the side waist in DressGathersFront.
    ''' </summary>
    Private dAngle As Double = 0.0
    ''' <summary>
    ''' SideBottomLength and SideTopLength are the two side seam segments whose sum becomes
    ''' gdFSideseamLength for dart cases 1, 2, 16, 19 and 20.
    ''' </summary>
    Private SideBottomLength As Double = 0.0
    Private SideTopLength As Double = 0.0
    Private BustAdj As Double = 0.0
    Private BWaist As Double = 0.0
    ''' <summary>
    ''' Copied from udtSetting.SeamAll. DressStitchedPleatsFront uses it to place the hem allowance
    ''' line.
    ''' </summary>
    Private HemAllowance As Double = 0.0
    Private FExtension As Double = 0.0
    Private BExtension As Double = 0.0

    ''' <summary>
    ''' Passed to GetLayer with colLayerColor. Fronts pass 1 as the last argument and backs pass 2.
    ''' </summary>
    Private iLayerNum As Integer = 0

    ''' <summary>
    ''' Draws the front dress bodice with a side bust dart. The call order matters:
    ''' CalcSheathSideBustDart must fill SideTop, SideBottom, FSideWaist and FArmDepth before
    ''' CalcEmpireFrontDarts and CalcAngle read them. The armhole points must exist before the upper
    ''' darts and armhole are drawn. DrawDressFrontSideseam sets gdFSideseamLength, which DressBack
    ''' needs. Any exception is reported through GeneralError under this method's name.
    ''' </summary>
    Friend Sub DressFront()

        Try

            ' FrontFinLength here comes from the dress waist length call. GetEmpireFinLength is
            ' called later with the same fields, before the neckline is drawn.
            GetDressWaistLength(FrontFinLength, BackFinLength)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            HemAllowance = udtSetting.SeamAll

            ' Depth is two thirds of center front. For example, Cf 16.5 gives 16.5 / 3 * 2 = 11.
            Depth = udtMeas.Cf / 3 * 2
            'calc sideseam waist and dartpoint, armdepth
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

            ' Uses the SideBottom and FSideWaist just produced by CalcSheathSideBustDart, so the
            ' two calls cannot be swapped.
            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip,
                                FSideWaist)

            'sidedart angle
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            ' Moves the arm depth point by twice the bust cup adjustment along Y. With BustAdj 0.5
            ' it moves by 1. This happens before CalcFrontArmhole so that the armhole is built
            ' from the adjusted point.
            FArmDepth.Y += (BustAdj * 2)


            GetEmpireFinLength(FrontFinLength, BackFinLength)

            'neckline
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)

            ' Front pieces pass 1 to GetLayer, and the back routines pass 2.
            GetLayer(iLayerNum, colLayerColor, 1)

            CalcFrontShoulderPt(NeckPt, ShoulderPt)

            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            ' Only FDarts 4 to 7 compute upper darts. The ShoulderRight, ShoulderLeft, ArmscyeTop
            ' and ArmscyeBottom values they produce are used by the shoulder and armhole drawing
            ' that follows. For other styles those fields keep whatever earlier calls left in
            ' them.
            Select Case udtStyle.FDarts
                Case 4, 5, 6, 7
                    CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint,
                                        UarmMid, LArmMid, FArmDepth, SideDartAngle,
                                        ShoulderRight, ShoulderLeft, ArmscyeTop, ArmscyeBottom)

            End Select

            DrawBustPt(BustAdj)

            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom,
                             LArmMid)

            ' WaistFit 2 makes the lower side seam vertical. With no front darts the waist takes
            ' the arm depth X. Otherwise it takes SideBottom X, below the side dart. The result is
            ' copied to the global gdpFSideWaist.
            If udtStyle.WaistFit = 2 Then
                If udtStyle.FDarts = 0 Then
                    FSideWaist.X = FArmDepth.X
                Else
                    FSideWaist.X = SideBottom.X
                End If

                gdpFSideWaist.X = FSideWaist.X

            End If

            ' Draws the side seam according to udtStyle.FDarts and sets gdFSideseamLength.
            ' FSideWaist can come back changed.
            DrawDressFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)

            DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop,
                                ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth, FSideWaist)

            ' Sari gown styles 19 and 20 reduce both gdFArmBot and gdFArmLength by 2 * dJ = 0.5
            ' before drawing the sari front darts.
            Select Case udtStyle.FDarts
                Case 19, 20

                    'sari gown empire waistlines uses fharmbot and frontsidewaist

                    Dim dJ As Double = 0.25

                    'moved fdartdepth on centerfrontdepthpt
                    ' adjust fullness
                    gdFArmBot -= (dJ * 2)

                    gdFArmLength -= (dJ * 2)

                    DrawSariFrontDarts(FUDartPoint, ArmscyeTop, LArmMid, FArmDepth, dJ)

            End Select

            EmpireFrontWaistline()

            ' The label is anchored 2 beyond the shoulder point in X and 2 beyond Depth in Y.
            dpP0.X = ShoulderPt.X + 2
            dpP0.Y = Depth + 2

            gsPieceName = "Front"

            DrawStyleText(dpP0, 100)

            ' Seam allowances are added only when a positive allowance is set. Otherwise the piece
            ' stays on its stitching lines.
            If udtSetting.SeamAll > 0# Then
                AddSeams(100, colUFront, True)

            End If


        Catch ex As Exception
            ' The name of the running method is passed to GeneralError, so the report names this
            ' routine.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws the back dress bodice on layer 104. There is no Try block, so errors propagate to the
    ''' caller. CalcBackArmDepth is given gdFSideseamLength, so the front must already have been
    ''' drawn for the side seams to match. After drawing, the back layer is separated and its offset
    ''' is stored in gdSloperXOffset and gdBackXOffset.
    ''' </summary>
    Friend Sub DressBack()


        GetDressWaistLength(FrontFinLength, BackFinLength)
        'get dartpoints
        GetBackDartPoint(BUDartPoint, BLDartPoint)

        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        HemAllowance = udtSetting.SeamAll

        Depth = udtMeas.Cf / 3 * 2
        'arm depth
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)

        GetEmpireFinLength(FrontFinLength, BackFinLength)

        ' With no back torso darts, the side waist sits at the full back waist width from the body
        ' width line. For example, 12 and BWaist 7 give -5.
        If udtStyle.NumBTorsoDarts = 0 Then
            BSideWaist.X = -(gdBodyWidth - BWaist)

        End If

        ' Receives the front side seam length together with the side waist point, so the back seam
        ' can be fitted to the front.
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

        ' WaistFit 2 makes the back side seam vertical under the arm depth, and the global copy is
        ' updated for later use.
        If udtStyle.WaistFit = 2 Then
            BSideWaist.X = BArmDepth.X
            gdpBSideWaist.X = BSideWaist.X
        End If

        'neckline
        DrawNecklineBack(BackFinLength, 104, colUBack)

        GetLayer(iLayerNum, colLayerColor, 2)

        ' The neck and shoulder points are read from globals after DrawNecklineBack, so that call
        ' must come first.
        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y

        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        DrawBackShoulderLine(NeckPt, ShoulderPt)

        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

        DrawBackArmhole(NeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)

        AddLineBP(BArmDepth, BSideWaist)

        EmpireBackWaistline()


        ' Stores the back waist width in a global for later use.
        gdBWaistLength = BWaist

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2

        gsPieceName = "Back"

        DrawText(dpP0, 104)

        If udtSetting.SeamAll > 0# Then
            AddSeams(104, colUBack, True)


        End If
        ' GetSeparatePiecesBackOffset fills dpP0, SeparatePieces shifts layer 104 by it, and the
        ' resulting X is kept as both the sloper and back offsets.
        GetSeparatePiecesBackOffset(dpP0)

        SeparatePieces(104, dpP0)

        gdSloperXOffset = dpP0.X

        gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Draws a front without a bust dart. The arm depth is placed on the line from chest to hip,
    ''' SideDartAngle is 0 so the neckline is not rotated, and the side waist comes from the waist,
    ''' darts and waist placement settings. The side seam is one straight line, and its length is
    ''' stored in gdFSideseamLength for the back.
    ''' </summary>
    Friend Sub DressNoDartsFront()
        Dim BodiceDepthBackToFront As Double = 0.0
        Dim FrontDartWidth As Double = 0.0
        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            GetDressWaistLength(FrontFinLength, BackFinLength)

            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)

            GetHip(FHip, BHip)
            GetWaist(FWaist, BWaist)

            Depth = udtMeas.Cf / 3 * 2
            'shift top down
            BodiceDepthBackToFront = Depth + 1 - (udtMeas.Cb / 2)
            Depth -= BodiceDepthBackToFront - 0.375

            SideDartAngle = 0
            ' Builds the line from the chest point (-FChest, Depth) to the hip point (-FHip,
            ' FrontFinLength). Locate is given udtSetting.Armdrop as the distance along it and
            ' writes FArmDepth.
            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength
            Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)

            'armdepth
            FArmDepth.Y += 0.5

            'sidesweaist x is armbottom
            If (udtStyle.NumFTorsoDarts > 0) Then

                ' The dart width is computed only when torso darts exist. Otherwise it stays 0,
                ' which the Else branch below never reads.
                FrontDartWidth = GetFrontDartWidth(FWaist, FHip)

            End If

            If udtStyle.NumFTorsoDarts = 0 Then
                FSideWaist.X = -(FWaist)
            Else
                ' The side waist is pushed out by the total dart take-up. For example, FWaist 7
                ' with two darts of width 1 gives X = -9.
                FSideWaist.X = -(FWaist + (FrontDartWidth * udtStyle.NumFTorsoDarts))

            End If


            ' ULength 2 and 3 (tunic) place the side waist at RaiseWaist. All other lengths use
            ' the negated Blousing value.
            Select Case udtStyle.ULength
                'tunic set length for tunic
                Case 2, 3
                    FSideWaist.Y = udtSetting.RaiseWaist
                Case Else
                    FSideWaist.Y = -udtSetting.Blousing

            End Select

            'x is 0,setfrontside waist in empiredarts
            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip,
                           FSideWaist)


            GetEmpireFinLength(FrontFinLength, BackFinLength)
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)

            CalcFrontShoulderPt(NeckPt, ShoulderPt)

            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            ' 0 is passed because this front has no bust cup shaping at the bust point.
            DrawBustPt(0)
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom,
                             LArmMid)

            ' WaistFit 2 straightens the side seam before the global copy is taken, so the global
            ' matches what is drawn.
            If udtStyle.WaistFit = 2 Then
                FSideWaist.X = FArmDepth.X

            End If

            'set sideseam waist, global variable
            gdpFSideWaist.X = FSideWaist.X
            gdpFSideWaist.Y = FSideWaist.Y

            AddLineBP(FArmDepth, FSideWaist)

            ' A single straight side seam, so its length is just the distance from arm depth to
            ' waist.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            EmpireFrontWaistline()


            If udtSetting.SeamAll > 0# Then
                AddSeams(100, colUFront, True)


            End If

            dpP0.X = ShoulderPt.X + 2
            dpP0.Y = Depth + 4
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try


    End Sub

    ''' <summary>
    ''' Draws a front where the side bust dart is transferred into the waist. It draws the neckline,
    ''' shoulder and armhole as in DressFront. It then swings the empire left dart point and the
    ''' side waist about FUDartPoint by -SideDartAngle and draws the waistline through the swung
    ''' points. A belt is added for ULength 2.
    ''' </summary>
    Friend Sub DressWaistFront()


        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            GetDressWaistLength(FrontFinLength, BackFinLength)

            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)


            HemAllowance = udtSetting.SeamAll

            Depth = udtMeas.Cf / 3 * 2
            'calc sideseam waist and dartpoint, armdepth
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip,
                                  FSideWaist)
            'sidedart angle
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            FArmDepth.Y += (BustAdj * 2)


            GetEmpireFinLength(FrontFinLength, BackFinLength)

            'neckline
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)

            CalcFrontShoulderPt(NeckPt, ShoulderPt)

            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            DrawBustPt(BustAdj)

            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom,
                             LArmMid)

            'get sidewaist pt from sidebottom to fulldartpoint
            gdpFSideWaist.X = FSideWaist.X
            gdpFSideWaist.Y = FSideWaist.Y

            'new waistdart pt
            LegLength = LINELENGTH(gdpEmpireFLDart, FUDartPoint)

            LinePt(FUDartPoint, gdpEmpireFLDart, LegLength, -SideDartAngle,
                         WaistLeftDart)

            LegLength = LINELENGTH(FSideWaist, FUDartPoint)
            ' FSideWaist is both input and output. Its own distance from FUDartPoint is kept while
            ' it turns by -SideDartAngle.
            LinePt(FUDartPoint, FSideWaist, LegLength, -SideDartAngle, FSideWaist)

            AddLineBP(FArmDepth, FSideWaist)

            ' Measured after the swing, so the back is fitted to the rotated side seam.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            ' The waistline runs through the rotated side waist and the rotated dart leg, not the
            ' positions stored in the globals.
            EmpireFrontWaistlineForWaistDart(FSideWaist, WaistLeftDart)


            dpP0.X = ShoulderPt.X + 2
            dpP0.Y = Depth + 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            If udtSetting.SeamAll > 0# Then

                AddSeams(100, colUFront, True)

            End If

            ' ULength 2 adds a belt piece to this front.
            If udtStyle.ULength = 2 Then

                BeltFront()

            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws a gathered front. Lengths come from GetSkirtFinLength, and CalcEmpireFrontDarts is not
    ''' called, so FSideWaist first comes from CalcSheathSideBustDart. The hem point below the arm
    ''' depth is swung twice about FUDartPoint. The swing by the side dart angle gives the seam
    ''' length, and the swing by dAngle gives the flare direction. The swung side waist is then cut
    ''' back to that length, and a curved hem is drawn to the center front.
    ''' </summary>
    Friend Sub DressGathersFront()

        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength,
                              SideBackFinLength)




            BustCupAdjustment(BustAdj)


            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)


            Depth = udtMeas.Cf / 3 * 2
            'calc sideseam waist and dartpoint, armdepth
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

            'sidedart angle
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            FArmDepth.Y += (BustAdj * 2)
            'neckline

            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)

            CalcFrontShoulderPt(NeckPt, ShoulderPt)

            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            DrawBustPt(BustAdj)

            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeTop,
                             LArmMid)
            'only empire and maxi flare for gathers
            Select Case giGarmentType

                ' Garment type 3 flares by the side dart angle itself. All other types convert 1.3
                ' times the hem flare over a vertical line of length Cf into an angle. For
                ' example, HemFlare 2 is converted as 2.6.
                Case 3
                    'For other empire gathers or flares
                    dAngle = SideDartAngle

                Case Else


                    'calc a diff sideseam point by rotating 30* over eg at bodyside

                    dpP0.X = 0
                    dpP0.Y = 0
                    dpP1.X = 0
                    dpP1.Y = CDbl(udtMeas.Cf)
                    dAngle = INCHtoRAD(dpP0, dpP1,
                                       udtSetting.HemFlare * 1.3)

            End Select

            ' The reference hem point lies straight below the arm depth at the front finished
            ' length.
            dpP1.X = FArmDepth.X
            dpP1.Y = FrontFinLength

            LegLength = LINELENGTH(dpP1, FUDartPoint)

            ' P0 is the hem point closed by the side dart angle. Its distance from the arm depth
            ' becomes the front side seam length that the back must match.
            LinePt(FUDartPoint, dpP1, LegLength, -SideDartAngle, P0)

            gdFSideseamLength = LINELENGTH(FArmDepth, P0)

            'FSideWaist is same length as gd FSideseamLength

            LinePt(FUDartPoint, dpP1, LegLength, -dAngle, FSideWaist)

            ' The flared side waist is placed back on its own line from the arm depth at the
            ' measured length. For garment type 3 both swings use the same angle, so the length is
            ' unchanged.
            Locate(FArmDepth, FSideWaist, gdFSideseamLength, FSideWaist)

            AddLineBP(FArmDepth, FSideWaist)

            ' The hem starts at the center front, raised by CfExtension. A second point 0.25 to
            ' the side fixes the start of the curve, and the curve ends at the side waist.
            dpP0.X = 0
            dpP0.Y = FrontFinLength - udtSetting.CfExtension
            dpP1.X = -0.25
            dpP1.Y = FrontFinLength - udtSetting.CfExtension

            DrawHemlineCurve(dpP0, dpP1, FSideWaist)

            AddArcBP(dpP0, dpP1, FSideWaist)

            If udtSetting.SeamAll > 0# Then

                AddSeams(100, colUFront, True)

            End If

            dpP0.X = ShoulderPt.X + 2
            dpP0.Y = Depth + 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws the gathered back without a Try block. The side waist starts 0.75 inside the back hip
    ''' and is swung outward, and the arm depth is then moved 1.5 along the seam. The side waist is
    ''' set at gdFSideseamLength from the arm depth, so DressGathersFront must run first. The hem is
    ''' an arc from the center back to the side waist.
    ''' </summary>
    Friend Sub DressGathersBack()

        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength,
                        SideBackFinLength)
        GetChest(FChest, BChest)

        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        Depth = udtMeas.Cf / 3 * 2

        ' Measured from the body width line by the back chest, one arm drop shorter in Y than
        ' Depth.
        BArmDepth.X = -(gdBodyWidth - BChest)

        BArmDepth.Y = Depth - udtSetting.Armdrop

        ' The side waist sits 0.75 inside the back hip. For example, gdBodyWidth 12 and BHip 10
        ' give -(12 - 9.25) = -2.75.
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))

        BSideWaist.Y = BackFinLength

        ' Four inches over the arm-depth-to-waist line is turned into an angle, and the side waist
        ' is swung by it about the arm depth, keeping its distance.
        dAngle = INCHtoRAD(BArmDepth, BSideWaist, 4)

        LegLength = LINELENGTH(BArmDepth, BSideWaist)

        LinePt(BArmDepth, BSideWaist, LegLength, dAngle, BSideWaist)

        ' The arm depth moves 1.5 along the seam toward the swung side waist.
        Locate(BArmDepth, BSideWaist, 1.5, BArmDepth)

        ' The back side seam is set to the front side seam length so the two pieces sew together.
        Locate(BArmDepth, BSideWaist, gdFSideseamLength, BSideWaist)

        DrawNecklineBack(BackFinLength, 104, colUBack)

        GetLayer(iLayerNum, colLayerColor, 2)

        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y

        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y


        ' Called after the neckline and neck points are read. It gets the front seam length again
        ' along with the final side waist.
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

        DrawBackShoulderLine(NeckPt, ShoulderPt)

        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

        DrawBackArmhole(NeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)

        AddLineBP(BArmDepth, BSideWaist)


        ' The hem arc starts at the center back, raised by CbExtension, with a guide point 0.25
        ' toward the side, and ends at the side waist.
        dpP0.X = -gdBodyWidth

        dpP0.Y = BackFinLength - udtSetting.CbExtension

        dpP1.X = -gdBodyWidth + 0.25

        dpP1.Y = BackFinLength - udtSetting.CbExtension

        AddArcBP(dpP0, dpP1, BSideWaist)

        dpP0.X = -(gdBodyWidth - 3)

        dpP0.Y = Depth + 2

        gsPieceName = "Back"

        DrawText(dpP0, 104)

        If udtSetting.SeamAll > 0# Then
            AddSeams(104, colUBack, True)

        End If


        ' The back layer is moved by the offset GetSeparatePiecesBackOffset returns. Only
        ' gdBackXOffset is updated here, not gdSloperXOffset.
        GetSeparatePiecesBackOffset(dpP0)

        SeparatePieces(104, dpP0)


        gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Draws an asymmetric one-shoulder front. The first half (giFBodySide 0) gets the neckline,
    ''' shoulder, armhole, darts, side seam and waistline. The main points are then mirrored by
    ''' negating X, and the second half (giFBodySide 1) gets an arc from the shoulder side neck
    ''' point straight across to the mirrored arm depth. DressOneShoulderBack is called from here,
    ''' so back errors are also reported under this method's name. Afterwards the empire dart
    ''' globals have their X negated.
    ''' </summary>
    Friend Sub DressOneShoulderFront()

        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            ' giFBodySide is 0 for the first half and is set to 1 at the mirror step.
            giFBodySide = 0

            GetDressWaistLength(FrontFinLength, BackFinLength)

            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            'calc sideseam waist and dartpoint, armdepth
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)


            'sidedart angle
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)


            FArmDepth.Y += (BustAdj * 2)

            Depth = udtMeas.Cf / 3 * 2

            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip,
                                FSideWaist)

            GetEmpireFinLength(FrontFinLength, BackFinLength)
            ' CalcNeckline and CalcNeckShoulderPoints run in place of DrawNecklineFront for this
            ' style.
            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)

            CalcFrontShoulderPt(NeckPt, ShoulderPt)

            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            ' Unlike DressFront, style 7 is not included here, so only 4 to 6 compute upper darts.
            Select Case udtStyle.FDarts
                Case 4, 5, 6
                    CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint,
                                        UarmMid, LArmMid, FArmDepth, SideDartAngle,
                                        ShoulderRight, ShoulderLeft, ArmscyeTop, ArmscyeBottom)
            End Select

            DrawBustPt(BustAdj)

            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom,
                             LArmMid)

            DrawDressFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)
            'makes smallarmholes in fusettarmholes

            DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop,
                                ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth, FSideWaist)


            EmpireFrontWaistline()

            giFBodySide = 1

            DrawBustPt(BustAdj)

            ' Mirrors about X = 0 by negating X. NeckPt and ShoulderPt are left unmirrored, so the
            ' arc below starts at the original neck point.
            ArmscyeTop.X = -ArmscyeTop.X
            FArmDepth.X = -FArmDepth.X
            SideTop.X = -SideTop.X
            SideBottom.X = -SideBottom.X
            SideDartPt.X = -SideDartPt.X
            SideDartCenter.X = -SideDartCenter.X
            FSideWaist.X = -FSideWaist.X
            FUDartPoint.X = -FUDartPoint.X
            UarmMid.X = -UarmMid.X
            LArmMid.X = -LArmMid.X

            'add over armarc
            dpP0.X = FArmDepth.X - 0.25
            dpP0.Y = FArmDepth.Y + 0.05
            AddArcBP(NeckPt, dpP0, FArmDepth)

            ' The handle of the arc just drawn is fetched into glEHandle0 so SetDoNotCopyXData can
            ' flag that arc.
            bReturnVal = gActiveCAD.Last(glEHandle0)

            SetDoNotCopyXData(glEHandle0)

            ' Only styles 1 and 2 redraw darts on the mirrored half, and they start from the
            ' global front neck point.
            Select Case udtStyle.FDarts

                'up and down armhole dart
                Case 1, 2

                    'gdpFNeckPt
                    DrawFrontUpperDarts(gdpFNeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop,
                                        ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth, FSideWaist)

            End Select


            DrawDressFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)

            EmpireFrontWaistline()


            ' Stores the front waist width for later pieces.
            gdFWaistLength = FWaist


            dpP0.X = -3
            dpP0.Y = FArmDepth.Y

            gsPieceName = "Front"

            DrawStyleText(dpP0, 100)

            If udtSetting.SeamAll > 0# Then
                AddSeams(100, colUFront, True)

            End If

            If udtStyle.ULength = 2 Then

                BeltFront()
            End If

            ' The back is drawn here rather than by the caller. It reads gdFSideseamLength, which
            ' the mirrored side seam has just set.
            DressOneShoulderBack()

            ' The empire dart globals have their X sign flipped once the back has been drawn.
            gdpEmpireFRDart.X = -gdpEmpireFRDart.X

            gdpEmpireFLDart.X = -gdpEmpireFLDart.X

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws the one-shoulder back the same way as the front. The first half is drawn normally. The
    ''' second half reflects the arm depth and side waist about the line X = -gdBodyWidth and joins
    ''' the lowered neck point to the reflected arm depth with an arc. There is no Try block, so
    ''' errors go to DressOneShoulderFront's handler when called from there.
    ''' </summary>
    Friend Sub DressOneShoulderBack()


        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        giBBodySide = 0

        GetDressWaistLength(FrontFinLength, BackFinLength)
        'get dartpoints
        GetBackDartPoint(BUDartPoint, BLDartPoint)

        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        HemAllowance = udtSetting.SeamAll

        Depth = udtMeas.Cf / 3 * 2
        'arm depth
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)
        GetEmpireFinLength(FrontFinLength, BackFinLength)


        If udtStyle.NumBTorsoDarts = 0 Then
            BSideWaist.X = -(gdBodyWidth - BWaist)
        End If


        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y

        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        ' Fits the back arm depth using the front side seam length.
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

        If udtStyle.WaistFit = 2 Then
            BSideWaist.X = BArmDepth.X
            gdpBSideWaist.X = BSideWaist.X
        End If

        ' The back neck point is lowered by 0.25 before the shoulder line and armhole are drawn
        ' from it. The same lowered point is the start of the mirrored arc.
        NeckPt.Y -= 0.25

        DrawBackShoulderLine(NeckPt, ShoulderPt)

        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

        DrawBackArmhole(NeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)

        If udtStyle.WaistFit = 2 Then
            BSideWaist.X = BArmDepth.X
            gdpBSideWaist.X = BSideWaist.X
        End If

        AddLineBP(BSideWaist, BArmDepth)

        EmpireBackWaistline()

        giBBodySide = 1

        ' Reflects the arm depth about X = -gdBodyWidth. The original -(W - BChest) becomes -(W +
        ' BChest). For example, W 12 and BChest 9 give -3 on the first half and -21 on the second.
        BArmDepth.X = -(gdBodyWidth + BChest)

        If udtStyle.WaistFit = 2 Then
            BSideWaist.X = BArmDepth.X

        Else


            ' Reflects the global side waist X about X = -gdBodyWidth. For example, W 12 and
            ' gdpBSideWaist.X -3 give -(12 - 3 + 12) = -21. This holds for a non-positive X.
            BSideWaist.X = -(gdBodyWidth -
                                   Math.Abs(gdpBSideWaist.X) + gdBodyWidth)

        End If

        ' Arc middle point 0.25 past the reflected arm depth, so the top edge passes over the arm.
        dpP0.X = BArmDepth.X + 0.25
        dpP0.Y = BArmDepth.Y + 0.05
        AddArcBP(NeckPt, dpP0, BArmDepth)

        bReturnVal = gActiveCAD.Last(glEHandle0)

        SetDoNotCopyXData(glEHandle0)

        AddLineBP(BArmDepth, BSideWaist)

        EmpireBackWaistline()

        gdBWaistLength = BWaist

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2

        gsPieceName = "Back"

        DrawText(dpP0, 104)

        If udtSetting.SeamAll > 0# Then
            AddSeams(104, colUBack, True)


        End If

        If udtStyle.ULength = 2 Then

            BeltBack()
        End If

        ' The back layer is separated after both halves and any belt are drawn.
        GetSeparatePiecesBackOffset(dpP0)

        SeparatePieces(104, dpP0)

        CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)
        gdBackXOffset = dpP0.X
    End Sub

    ''' <summary>
    ''' Draws a criss-cross front. On the first half the neck, shoulder and armhole points are swung
    ''' about FUDartPoint by +SideDartAngle, which moves the side dart into the upper edge. The
    ''' mirrored half swings the arm depth and the side seam midpoint by twice that angle. Lines
    ''' from the new points and a marked arc between the midpoints form the crossing overlap.
    ''' </summary>
    Friend Sub DressCrissCrossFront()


        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            giFBodySide = 0

            GetDressWaistLength(FrontFinLength, BackFinLength)

            BustCupAdjustment(BustAdj)
            'find frontdartpoint for darts
            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            Depth = udtMeas.Cf / 3 * 2

            'calc sideseam waist and dartpoint, armdepth
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

            'sidedart angle
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            FArmDepth.Y += (BustAdj * 2)


            Depth = udtMeas.Cf / 3 * 2

            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip,
                                 FSideWaist)

            GetEmpireFinLength(FrontFinLength, BackFinLength)

            CalcFrontShoulderPt(NeckPt, ShoulderPt)

            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            ' The side waist is set to the finished front length, so the side seam runs to the hem
            ' level.
            FSideWaist.Y = FrontFinLength

            'change points to empire darts
            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
            LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)

            LegLength = LINELENGTH(FUDartPoint, LArmMid)
            LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)

            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)


            LegLength = LINELENGTH(FUDartPoint, UarmMid)
            LinePt(FUDartPoint, UarmMid, LegLength, SideDartAngle, UarmMid)


            LegLength = LINELENGTH(FUDartPoint, ShoulderPt)
            LinePt(FUDartPoint, ShoulderPt, LegLength, SideDartAngle, ShoulderPt)

            LegLength = LINELENGTH(FUDartPoint, NeckPt)
            LinePt(FUDartPoint, NeckPt, LegLength, SideDartAngle, NeckPt)

            ArmscyeTop.X = ArmscyeBottom.X
            ArmscyeTop.Y = ArmscyeBottom.Y

            DrawBustPt(BustAdj)

            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

            'arm depth fArmDepth and fsidewaist make criss cross
            DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)

            DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth, LArmMid)

            'add armdepthpt
            AddLineBP(FArmDepth, FSideWaist)

            ' Measured between the swung arm depth and the side waist, before mirroring.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            EmpireFrontWaistline()


            giFBodySide = 1

            DrawBustPt(BustAdj)

            ArmscyeTop.X = -ArmscyeTop.X
            FArmDepth.X = -FArmDepth.X
            SideTop.X = -SideTop.X
            SideBottom.X = -SideBottom.X
            SideDartPt.X = -SideDartPt.X
            SideDartCenter.X = -SideDartCenter.X
            FSideWaist.X = -FSideWaist.X
            FUDartPoint.X = -FUDartPoint.X
            UarmMid.X = -UarmMid.X
            LArmMid.X = -LArmMid.X

            ' P0 is the midpoint of the mirrored side seam, taken before the arm depth moves
            ' again.
            LocateMid(FArmDepth, FSideWaist, P0)
            'ahve to bring over armdepth, fsidewaist and p0

            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            ' Swinging by twice the side dart angle about FUDartPoint sets the overlap's upper
            ' edge. P1 is P0 swung the same way.
            LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle * 2, FArmDepth)

            LegLength = LINELENGTH(FUDartPoint, P0)
            LinePt(FUDartPoint, P0, LegLength, SideDartAngle * 2, P1)


            dpP0.X = FArmDepth.X - 0.25
            dpP0.Y = FArmDepth.Y

            AddArcBP(NeckPt, dpP0, FArmDepth)

            ' The upper overlap runs from the swung arm depth to P1, and the lower side seam runs
            ' from the waist to P0. The arc and the filled markings then join P0 to P1.
            AddLineBP(FArmDepth, P1)

            AddLineBP(FSideWaist, P0)

            dpP0.X = P0.X + 0.1
            dpP0.Y = P0.Y + 0.25
            AddArcBP(P0, dpP0, P1)
            FilledCircleMarking(P0)
            FilledCircleMarking(P1)
            EmpireFrontWaistline()

            If udtSetting.SeamAll > 0# Then
                AddSeams(100, colUFront, True)


            End If

            dpP0.X = -3
            dpP0.Y = FArmDepth.Y

            gsPieceName = "Front"

            DrawStyleText(dpP0, 100)

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws a criss-cross front without darts, using CalcUpperFrontDarts for the shoulder and
    ''' armhole points. The first half has a straight side seam and a waist line to the center
    ''' front. The mirrored half raises only the arm depth, to half the side seam from the waist,
    ''' and draws an arc to it from the unmirrored neck point. Torso waist darts are added on each
    ''' half when NumFTorsoDarts is above 0.
    ''' </summary>
    Friend Sub DressCrissCrossNoDarts()


        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            giFBodySide = 0

            GetDressWaistLength(FrontFinLength, BackFinLength)

            BustCupAdjustment(BustAdj)
            'find frontdartpoint for darts
            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            Depth = udtMeas.Cf / 3 * 2

            'calc sideseam waist and dartpoint, armdepth
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)


            'sidedart angle
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            FArmDepth.Y += (BustAdj * 2)

            CalcFrontShoulderPt(NeckPt, ShoulderPt)

            ' Here the upper darts are computed before CalcFrontArmhole, the reverse of the other
            ' fronts.
            CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint,
                                         UarmMid, LArmMid, FArmDepth, SideDartAngle,
                                        ShoulderRight, ShoulderLeft, ArmscyeTop, ArmscyeBottom)

            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            DrawBustPt(BustAdj)

            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

            'arm depth fArmDepth and fsidewaist make criss cross
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeTop,
                             LArmMid)

            AddLineBP(FArmDepth, FSideWaist)

            ' Garment type 2 puts marks 1 and half the side seam plus 1.25 from the waist toward
            ' the arm. The side seam is measured here, since gdFSideseamLength is only set after
            ' the marks.
            If giGarmentType = 2 Then
                ' P0 is 1 above the waist.
                Locate(FSideWaist, FArmDepth, 1, P0)
                ' P1 is half the seam plus 1.25 above the waist. For an 8 seam that is 5.25.
                Locate(FSideWaist, FArmDepth, LINELENGTH(FArmDepth, FSideWaist) / 2 + 1.25, P1)
                CircleMarking(P0)
                CircleMarking(P1)
            End If

            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            'with new sideseamWaist add extension

            dpP0.X = 0
            dpP0.Y = FSideWaist.Y


            AddLineBP(dpP0, FSideWaist)

            dpP0.X = -3
            dpP0.Y = FArmDepth.Y

            gsPieceName = "Front"

            DrawStyleText(dpP0, 100)
            'adds sheath back waist darts to fSideWaist
            If udtStyle.NumFTorsoDarts > 0 Then

                SheathFrontWaistDarts()
            End If

            ' Layer 100 and the front color are set again before the mirrored half is drawn.
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            giFBodySide = 1

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            DrawBustPt(BustAdj)

            ArmscyeTop.X = -ArmscyeTop.X
            FArmDepth.X = -FArmDepth.X
            SideTop.X = -SideTop.X
            SideBottom.X = -SideBottom.X
            SideDartPt.X = -SideDartPt.X
            SideDartCenter.X = -SideDartCenter.X
            FSideWaist.X = -FSideWaist.X
            FUDartPoint.X = -FUDartPoint.X
            UarmMid.X = -UarmMid.X
            LArmMid.X = -LArmMid.X

            ' The mirrored arm depth is moved to half the front side seam length from the waist.
            ' For example, an 8 seam puts it 4 above the waist.
            Locate(FSideWaist, FArmDepth, gdFSideseamLength / 2, FArmDepth)

            dpP0.X = FArmDepth.X - 0.25
            dpP0.Y = FArmDepth.Y + 0.05

            AddArcBP(NeckPt, dpP0, FArmDepth)

            AddLineBP(FArmDepth, FSideWaist)

            dpP0.X = 0
            dpP0.Y = FSideWaist.Y

            AddLineBP(dpP0, FSideWaist)

            'adds sheath back waist darts to fSideWaist
            If udtStyle.NumFTorsoDarts > 0 Then

                SheathFrontWaistDarts()
            End If

            If udtSetting.SeamAll > 0# Then
                AddSeams(100, colUFront, True)


            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws a stitched pleat front. Depth is reset to Cb / 2 - 0.625, and the arm depth is placed
    ''' along the chest-to-hip line. The neck edge is extended to a center front fold placed at 2.5
    ''' pleat widths, and pleat centers and sides are marked from the neck down to 1 above the dart
    ''' point. With a seam allowance, hem allowance lines are drawn before the seams are added.
    ''' </summary>
    Friend Sub DressStitchedPleatsFront()


        ' The initial Cb value is overwritten before use.
        Dim BodiceDepthBackToFront As Double = udtMeas.Cb
        Dim Dist2SeamLine As Double = 0
        Dim PleatWidth As Double = 0
        Try

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            'body width adjustment
            GetDressWaistLength(FrontFinLength, BackFinLength)


            ' The second dart point goes into the scratch dpP0, which is overwritten before it is
            ' read.
            GetFrontDartPoint(FUDartPoint, dpP0)

            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)

            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)


            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip,
                                  FSideWaist)

            GetEmpireFinLength(FrontFinLength, BackFinLength)


            HemAllowance = udtSetting.SeamAll

            Depth = udtMeas.Cf / 3 * 2

            ' As in DressNoDartsFront, the Cf terms cancel and Depth becomes Cb / 2 - 0.625.
            BodiceDepthBackToFront = Depth + 1 - (udtMeas.Cb / 2)
            Depth -= BodiceDepthBackToFront - 0.375

            'adjust armhole drop to body width
            dpP0.X = -FChest
            dpP0.Y = Depth

            dpP1.X = -FHip
            dpP1.Y = FrontFinLength
            Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)


            CfNeckPt.X = 0
            ' The neck edge level is 3 short of Cf plus twice the bust adjustment. For example, Cf
            ' 15 and BustAdj 0.5 give 13.
            CfNeckPt.Y = udtMeas.Cf - 3 + (BustAdj * 2)
            FArmDepth.Y += BustAdj * 2
            ' The fold sits at 2.5 pleat widths. For example, PleatWidth 1.5 puts it at X = 3.75.
            PleatWidth = udtSetting.PleatWidth * 2.5


            CalcFrontShoulderPt(NeckPt, ShoulderPt)

            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            'start outside at neckline
            dpP1.X = NeckPt.X + 1
            dpP1.Y = CfNeckPt.Y
            AddLineBP(NeckPt, dpP1)


            ' The neck length used later is just this short extension from the shoulder neck
            ' point.
            gdFNeckLength = LINELENGTH(NeckPt, dpP1)

            ' From here the pleat markings are offset from 1 beyond the neck point.
            CfNeckPt.X = NeckPt.X + 1
            CfNeckPt.Y = CfNeckPt.Y
            'marking to 2.5 extension

            dpP1.X = PleatWidth
            dpP1.Y = CfNeckPt.Y

            AddLineBP(CfNeckPt, dpP1)

            'parelled at sw to neckline
            dpP0.X = PleatWidth
            dpP0.Y = FrontFinLength
            dpP1.X = dpP0.X


            dpP1.Y = CfNeckPt.Y
            AddLineBP(dpP0, dpP1)

            dpP0.X = PleatWidth - 0.125
            ' The fold text sits 0.125 inside the fold, halfway up to the neck level.
            dpP0.Y = CfNeckPt.Y / 2
            DrawPlaceOnFoldText(dpP0, gdRAngle)

            'add hemline minus allownce on the bottom
            'from left which is 0,front length to 2.5

            dpP0.X = 0
            dpP0.Y = FrontFinLength
            dpP1.X = PleatWidth
            dpP1.Y = FrontFinLength

            DrawHemline(dpP0, dpP1)
            dpP1.X = CfNeckPt.X
            dpP1.Y = FUDartPoint.Y - 1

            DrawMarkings(CfNeckPt, dpP1)
            CircleMarking(CfNeckPt)
            CircleMarking(dpP1)

            'first pleat
            dpP0.X = CfNeckPt.X + (udtSetting.PleatWidth / 2)
            dpP0.Y = CfNeckPt.Y
            dpP1.X = dpP0.X
            dpP1.Y = FUDartPoint.Y - 1

            DrawPleatCenter(dpP0, dpP1)
            FilledCircleMarking(dpP0)
            FilledCircleMarking(dpP1)

            'first side
            dpP0.X = CfNeckPt.X + (udtSetting.PleatWidth)
            dpP0.Y = CfNeckPt.Y
            dpP1.X = dpP0.X
            dpP1.Y = FUDartPoint.Y - 1

            DrawMarkings(dpP0, dpP1)
            CircleMarking(dpP0)
            CircleMarking(dpP1)


            'second side
            dpP0.X = CfNeckPt.X + (udtSetting.PleatWidth + 1)
            dpP0.Y = CfNeckPt.Y
            dpP1.X = dpP0.X
            dpP1.Y = FUDartPoint.Y - 1
            DrawMarkings(dpP0, dpP1)
            CircleMarking(dpP0)
            CircleMarking(dpP1)

            'second pleat
            dpP0.X = CfNeckPt.X + (udtSetting.PleatWidth + 1) + (udtSetting.PleatWidth / 2)
            dpP0.Y = CfNeckPt.Y
            dpP1.X = dpP0.X
            dpP1.Y = FUDartPoint.Y - 1
            DrawPleatCenter(dpP0, dpP1)
            FilledCircleMarking(dpP0)
            FilledCircleMarking(dpP1)

            'second side underarm
            dpP0.X = CfNeckPt.X + (udtSetting.PleatWidth + 1) + (udtSetting.PleatWidth)
            dpP0.Y = CfNeckPt.Y
            dpP1.X = dpP0.X
            dpP1.Y = FUDartPoint.Y - 1
            DrawMarkings(dpP0, dpP1)
            CircleMarking(dpP0)
            CircleMarking(dpP1)

            'third side underarm
            dpP0.X = CfNeckPt.X + (udtSetting.PleatWidth + 2) + (udtSetting.PleatWidth)
            dpP0.Y = CfNeckPt.Y
            dpP1.X = dpP0.X
            dpP1.Y = FUDartPoint.Y - 1
            DrawMarkings(dpP0, dpP1)
            CircleMarking(dpP0)
            CircleMarking(dpP1)

            ' Filled marks at the fold line, at the same top and bottom levels as the pleats.
            dpP0.X = PleatWidth
            dpP0.Y = CfNeckPt.Y
            dpP1.X = dpP0.X
            dpP1.Y = FUDartPoint.Y - 1

            FilledCircleMarking(dpP0)

            FilledCircleMarking(dpP1)

            'pleat with marking to underarm


            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom,
                             LArmMid)

            ' WaistFit 2 puts the side waist straight under the arm depth before it is copied to
            ' the global.
            If udtStyle.WaistFit = 2 Then
                FSideWaist.X = FArmDepth.X
            End If

            gdpFSideWaist.X = FSideWaist.X
            AddLineBP(FArmDepth, FSideWaist)

            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)


            If udtStyle.NumFTorsoDarts > 0 Then

                SheathFrontWaistDarts()
            End If

            EmpireFrontWaistline()
            'patternsrender function just puts in extensions
            If udtSetting.SeamAll > 0# Then
                ' The hem allowance line runs across at FrontFinLength - HemAllowance, out to the
                ' fold plus the seam allowance. A vertical line at that X closes it down to the
                ' hem.
                dpP0.X = 0
                dpP0.Y = FrontFinLength - HemAllowance
                dpP1.X = PleatWidth + udtSetting.SeamAll
                dpP1.Y = FrontFinLength - HemAllowance
                DrawHemline(dpP0, dpP1)

                dpP0.X = PleatWidth + udtSetting.SeamAll

                dpP0.Y = FrontFinLength

                dpP1.X = PleatWidth + udtSetting.SeamAll
                dpP1.Y = FrontFinLength - HemAllowance
                DrawHemline(dpP0, dpP1)


                AddSeams(100, colUFront, True)

            End If

            dpP0.X = FUDartPoint.X - 1

            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    Friend Sub DressInsetYokeFront()

        gActiveCAD.SetLayer(-1, 131)
        gActiveCAD.SetColor(-1, colYFront)

        Try
            'body width adjustment
            GetDressWaistLength(FrontFinLength, BackFinLength)

            GetFrontDartPoint(FUDartPoint, dpP0)

            GetExtensions(FExtension, BExtension)

            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            Depth = udtMeas.Cf / 3 * 2

            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip,
                              FSideWaist)


            'find sidedart angle
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)


            FArmDepth.Y += BustAdj * 2

            GetEmpireFinLength(FrontFinLength, BackFinLength)

            'neckline shifted up 2 inches from FUDartpoint parellel to neckline
            DrawNecklineFront(0, FUDartPoint.Y - 2, BustAdj, 131, colYFront)

            gActiveCAD.SetLayer(-1, 131)
            gActiveCAD.SetColor(-1, colYFront)

            CalcFrontShoulderPt(NeckPt, ShoulderPt)

            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            ' The body center front is moved out by twice the yoke gathers. For example,
            ' YokeGathers 1.5 gives X = 3.
            CfNeckPt.X = udtSetting.YokeGathers * 2
            CfNeckPt.Y = FUDartPoint.Y - 2

            'move shoulderPt and shoulderright to length of overlap
            'overlap extension is for yokegathers
            LegLength = LINELENGTH(NeckPt, ShoulderPt)
            LegLength = (LegLength / 2) + udtSetting.ShoulderDartPos
            Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)

            'shoulder left is real point, right is gathers
            'change the rest of the empire front points to empire darts
            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
            LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)

            LegLength = LINELENGTH(FUDartPoint, LArmMid)
            LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)


            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)

            ArmscyeTop.X = ArmscyeBottom.X
            ArmscyeTop.Y = ArmscyeBottom.Y

            LegLength = LINELENGTH(FUDartPoint, UarmMid)
            LinePt(FUDartPoint, UarmMid, LegLength, SideDartAngle, UarmMid)
            LegLength = LINELENGTH(FUDartPoint, ShoulderPt)
            LinePt(FUDartPoint, ShoulderPt, LegLength, SideDartAngle, ShoulderPt)

            LegLength = LINELENGTH(FUDartPoint, ShoulderRight)
            ' ShoulderRight stays where it is. Its copy swung by the side dart angle goes into
            ' ShoulderLeft, the body's shoulder start.
            LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)
            AddLineBP(NeckPt, ShoulderRight)

            AddLineBP(ShoulderRight, FUDartPoint)
            'dont add aemscyebot to fulldartpoint neaded for drawfrontarmhole subroutine
            'no dart; so make view from ArmscyeBot to FLDart

            dpP0.X = 0
            dpP0.Y = FUDartPoint.Y - 2


            AddLineBP(dpP0, FUDartPoint)

            CircleMarking(FUDartPoint)
            'makes a gather
            RectangleMarking(dpP0)

            ' Switches to the body layer. The body seam from the dart point to the moved center
            ' front uses the same circle and rectangle marks as the yoke edge.
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            DrawAlternateCenterFront(CfNeckPt, FrontFinLength, FExtension, 100, colUFront)


            AddLineBP(FUDartPoint, CfNeckPt)
            CircleMarking(FUDartPoint)
            RectangleMarking(CfNeckPt)

            ' The body shoulder line starts at ShoulderLeft, not the neck point, because the yoke
            ' covers the part nearer the neck.
            DrawFrontShoulderLine(ShoulderLeft, ShoulderPt, ShoulderRight, ShoulderLeft)

            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom,
                             LArmMid)
            ' lines to be sure
            AddLineBP(ShoulderLeft, FUDartPoint)

            If udtStyle.WaistFit = 2 Then
                FSideWaist.X = FArmDepth.X
            End If
            gdpFSideWaist.X = FSideWaist.X

            AddLineBP(FArmDepth, FSideWaist)

            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            If udtStyle.NumFTorsoDarts > 0 Then

                SheathFrontWaistDarts()
            End If
            EmpireFrontWaistline()
            'patternsrender wilI handle
            If udtSetting.SeamAll > 0# Then
                AddSeams(100, colUFront, True)
            End If

            ' Fold text is placed 0.125 inside the moved center front and 1 above its neck level.
            dpP0.X = CfNeckPt.X - 0.125
            dpP0.Y = CfNeckPt.Y - 1

            DrawPlaceOnFoldText(dpP0, gdRAngle)

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FrontFinLength + 4

            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            dpP0.X = FUDartPoint.X + 1
            dpP0.Y = FArmDepth.Y + 2

            gsPieceName = "Yoke"

            DrawText(dpP0, 131)

            If udtSetting.SeamAll > 0# Then
                AddSeams(131, colYFront, True)

            End If
            ' The yoke layer is moved by a fixed offset of 5 in X and 3 in Y.
            dpP0.X = 5
            dpP0.Y = 3

            SeparatePieces(131, dpP0)


        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws a front with crossed waist and side darts. A waist dart is built from hip and waist
    ''' widths and used only for its angle. The dart leg, side waist and center waist are then swung
    ''' about FUDartPoint, by the side angle or by the side plus waist angle. The side waist is
    ''' refitted along the waist arc, and both dart legs and a curved waist are drawn. A belt is
    ''' added for ULength 2.
    ''' </summary>
    Friend Sub DressXDartFront()
        Dim dpP As Point2d
        Try

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            'body width adjustment
            GetDressWaistLength(FrontFinLength, BackFinLength)

            BustCupAdjustment(BustAdj)


            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            HemAllowance = udtSetting.SeamAll

            Depth = udtMeas.Cf / 3 * 2
            'calc sideseam waist and dartpoint, armdepth
            'calc FSideWaist
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)


            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip,
                                 FSideWaist)

            'sidedart angle
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)


            FArmDepth.Y += (BustAdj * 2)


            GetEmpireFinLength(FrontFinLength, BackFinLength)

            'neckline
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)

            CalcFrontShoulderPt(NeckPt, ShoulderPt)

            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            DrawBustPt(BustAdj)
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom,
                             LArmMid)
            'get sidewaist pt from sidebottom to fulldartpoint

            gdpFSideWaist.X = FSideWaist.X
            gdpFSideWaist.Y = FSideWaist.Y


            'find point bottom full dart
            FWDart = FHip - 0.75 - FWaist

            WaistLeftDart.X = FUDartPoint.X - (FWDart / 2)
            WaistLeftDart.Y = 0
            WaistRightDart.X = FUDartPoint.X + (FWDart / 2)
            WaistRightDart.Y = 0
            'find  fwaistdart angle
            WaistDartAngle = CalcAngle(FUDartPoint, WaistLeftDart, WaistRightDart)

            ' WaistLeftDart is overwritten here by the swung empire left dart, so its earlier
            ' value was only used for the angle.
            LegLength = LINELENGTH(gdpEmpireFLDart, FUDartPoint)

            LinePt(FUDartPoint, gdpEmpireFLDart, LegLength, -SideDartAngle,
                        WaistLeftDart)

            LegLength = LINELENGTH(FSideWaist, FUDartPoint)
            LinePt(FUDartPoint, FSideWaist, LegLength, -SideDartAngle, FSideWaist)

            ' The center waist (0, -Blousing) is swung by the sum of both angles, so it closes the
            ' side and waist darts together.
            dpP.X = 0

            dpP.Y = -udtSetting.Blousing


            LegLength = LINELENGTH(dpP, FUDartPoint)
            LinePt(FUDartPoint, dpP, LegLength, -(SideDartAngle + WaistDartAngle), dpP)


            ' LocatePtArc is given the swung center, the dart leg, the current side waist and
            ' FWaist, and it writes the final FSideWaist.
            LocatePtArc(dpP, WaistLeftDart, FSideWaist, FWaist, FSideWaist)


            AddLineBP(FArmDepth, FSideWaist)

            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            dpP0.X = 0
            dpP0.Y = -udtSetting.Blousing

            ' Two dart legs meet at FUDartPoint: one from the swung center and one from the
            ' unswung center.
            AddLineBP(dpP, FUDartPoint)

            AddLineBP(dpP0, FUDartPoint)


            'addlinepb for waist dartline
            AddArcBP(dpP, WaistLeftDart, FSideWaist)

            dpP0.X = ShoulderPt.X + 2
            dpP0.Y = Depth + 2

            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)


            If udtSetting.SeamAll > 0# Then
                AddSeams(100, colUFront, True)

            End If

            If udtStyle.ULength = 2 Then

                BeltFront()

            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws the front side seam for the current FDarts style and stores its length in
    ''' gdFSideseamLength. The parameters hide the module fields of the same names, but FUDartPoint
    ''' and SideDartAngle are the module fields, so callers must set them first. FSideWaist is
    ''' ByRef, so the crop and rotation changes reach the caller.
    ''' </summary>
    Friend Sub DrawDressFrontSideseam(FArmDepth As Point2d, SideTop As Point2d, SideBottom As Point2d,
 ByRef FSideWaist As Point2d)

        Select Case udtStyle.FDarts

            ' Styles 1, 16, 19 and 20 leave the dart opening between SideTop and SideBottom, and
            ' the seam length is the sum of the two drawn pieces.
            Case 1, 16, 19, 20
                'sheath or lace up dress
                AddLineBP(FArmDepth, SideTop)
                Select Case udtStyleText.UStyle
                    ' Cropped styles put the side waist straight under SideBottom.
                    Case "Crop Top", "Cropped"
                        FSideWaist.X = SideBottom.X

                End Select

                AddLineBP(SideBottom, FSideWaist)

                SideTopLength = LINELENGTH(FArmDepth, SideTop)

                SideBottomLength = LINELENGTH(SideBottom, FSideWaist)

                gdFSideseamLength = SideTopLength + SideBottomLength

            Case 2
                AddLineBP(FArmDepth, SideTop)

                AddLineBP(SideBottom, FSideWaist)

                SideTopLength = LINELENGTH(FArmDepth, SideTop)

                SideBottomLength = LINELENGTH(SideBottom, FSideWaist)

                gdFSideseamLength = SideTopLength + SideBottomLength

            ' Style 3 swings the side waist by -SideDartAngle about FUDartPoint and draws one
            ' straight seam. The global side waist is updated, and gdpEmpireFLDart is swung the
            ' same way.
            Case 3
                'up and down armhole dart

                LegLength = LINELENGTH(FSideWaist, FUDartPoint)
                LinePt(FUDartPoint, FSideWaist, LegLength, -SideDartAngle, FSideWaist)
                AddLineBP(FArmDepth, FSideWaist)
                gdpFSideWaist.X = FSideWaist.X
                gdpFSideWaist.Y = FSideWaist.Y
                gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)


                LegLength = LINELENGTH(gdpEmpireFLDart, FUDartPoint)

                LinePt(FUDartPoint, gdpEmpireFLDart, LegLength, -SideDartAngle,
                        gdpEmpireFLDart)

            Case Else
                Select Case udtStyleText.UStyle
                    Case "Crop Top", "Cropped"
                        FSideWaist.X = SideBottom.X

                End Select

                ' Only the lined component (giComponentFlag 2 with Lining 2) of a darted style
                ' draws the seam in two pieces. In every other case it is one line. The stored
                ' length is always the straight distance from arm depth to waist.
                If giComponentFlag = 2 And udtStyle.Lining = 2 Then
                    If udtStyle.FDarts > 0 Then
                        AddLineBP(FArmDepth, SideTop)
                        AddLineBP(SideBottom, FSideWaist)
                    Else
                        AddLineBP(FArmDepth, FSideWaist)
                    End If
                Else
                    AddLineBP(FArmDepth, FSideWaist)
                End If

                gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

        End Select

    End Sub

End Module
