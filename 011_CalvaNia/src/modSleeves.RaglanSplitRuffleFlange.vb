' Four routines draft sleeve pattern pieces straight onto the active CAD drawing: a one-piece
' raglan sleeve, a sleeve split into back and front panels, a ruffle strip and a flat flange
' strip. Each one picks a layer and colour, builds points from the measurement and setting records
' and from `gd*` globals, then draws lines, arcs, notches, labels and seams, and finally moves the
' piece aside. Scratch points such as `dpP0`, `dpP1` and `Cap1` to `Cap6` are module-level and get
' overwritten step by step, so the order of assignments inside each routine matters. The raglan
' routine also reads bodice points (`gdpBMidArm`, `gdpFShldPt` and others) and adds to the
' neck-length totals, so those points must be set before it runs. Any exception goes to
' `GeneralError` with the routine's name.
Imports CADEngineCameo
Imports System.Reflection
Imports CameoDataClasses
Partial Module modSleeves
#Region "Global Variables"
#End Region

#Region "One Piece Sleeve"
    ''' <summary>
    ''' Drafts the raglan sleeve on layer 119. It builds a cap from the arm lengths, swings each
    ''' half of the cap about the cap top, then moves the bodice's raglan neck, shoulder and chest
    ''' points onto the sleeve by shifting them onto the cap notch points and rotating them there.
    ''' </summary>
    Friend Sub RaglanOnePieceSleeve()

        Try

            Dim dpTemp As Point2d


            ' Each cap line is the armhole arm length plus 0.15 and the cap ease. For example, an
            ' arm length of 8 with 0.5 ease gives 8.65.
            FCapline = gdFArmLength + 0.15 + udtSetting.SleeveCapEase 'front Cap line length
            BCapline = gdBArmLength + 0.15 + udtSetting.SleeveCapEase 'back Half Cap line length 
            CapHeight = 0.7 - gdCapIncrement 'Increased the cap height by the cap increment in Beg of Sleeve


            ' `CapHeight` is a ratio, so the cap is the average cap line times that ratio plus the
            ' extra height setting. For example, cap lines of 9.15 and 8.65 average 8.9, and 8.9 ×
            ' 0.7 = 6.23.
            Cap = ((BCapline + FCapline) / 2 * CapHeight) + udtSetting.SleeveCapHeight 'cap height


            ' Each half bicep is the other leg of a right triangle whose hypotenuse is the cap
            ' line and whose height is the cap. With 9.15 and 6.23 the back is sqrt(83.72 − 38.81)
            ' ≈ 6.70. If the cap ever exceeded a cap line, Math.Sqrt would return NaN.
            BBicep = Math.Sqrt((BCapline ^ 2) - (Cap ^ 2)) ' back bicep
            FBicep = Math.Sqrt((FCapline ^ 2) - (Cap ^ 2)) 'front bicep

            Bicep = BBicep + FBicep 'total bicep


            ' The elbow width is limited by the measured bicep: it is 0.125 under the measurement
            ' when the drafted bicep is wider, otherwise 0.25 under the drafted bicep. It only
            ' positions the guide point `PtB`.
            If Bicep > udtMeas.Bicep Then
                Elbow = udtMeas.Bicep - 0.125
            Else
                Elbow = Bicep - 0.25      'circumference of the elbow
            End If


            ' Both elbow halves come from the elbow circumference setting, not from the computed
            ' Elbow.
            FElbow = udtSetting.SleeveElbowCir / 2 'front elbow
            BElbow = udtSetting.SleeveElbowCir / 2 'back elbow

            ' Y grows toward the cap top. The underarm line sits at `SleeveLength` and the cap top
            ' at `SlvLength`, which here also includes the shoulder height.
            SlvLength = Cap + udtSetting.SleeveLength + udtSetting.ShoulderHeight 'sleeve length
            UArmLength = udtSetting.SleeveLength

            ' `CenterBicep` is Bicep/2 − BBicep, the x shift that would place the back underarm at
            ' −Bicep/2. With 12.70 and 6.70 it is −0.35. It is applied to the neck points later.
            CenterBicep = -(BBicep - (Bicep / 2))
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth 'shoulder to elbow length


            dHalfWrist = udtSetting.SleeveHemCir / 4



            ' `Cap1` is set with `Locate` from the underarm point at 7/8 of the back bicep toward
            ' the cap-top guide at −Bicep/8, using a distance of BBicep/8.
            dpP0.X = -(BBicep - (BBicep / 8))
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = SlvLength
            Distance = BBicep / 8
            Locate(dpP0, dpP1, Distance, Cap1)

            PtA.X = -(BBicep - (BBicep / 2))
            PtA.Y = UArmLength
            PtB.X = -(Elbow / 4)
            PtB.Y = ShldElbow
            PtC.X = -(Bicep / 8)
            PtC.Y = SlvLength
            PtD.X = -(BBicep - (BBicep / 8))
            PtD.Y = UArmLength
            FindInt(PtA, PtB, PtC, PtD, Cap2)
            Locate(Cap2, PtA, -0.25, Cap2)

            ' `Cap3` runs the other way, from the cap-top guide toward the same 7/8 point. `Cap4`
            ' and `Cap5` below mirror this on the front, using 3/4 of the front bicep.
            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - (BBicep / 8))
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap3)

            dpP0.X = (FBicep / 2) + (FBicep / 4)
            dpP0.Y = UArmLength
            dpP1.X = Bicep / 8
            dpP1.Y = SlvLength
            Distance = FBicep / 4
            Locate(dpP0, dpP1, Distance, Cap4)

            dpP0.X = Bicep / 8
            dpP0.Y = SlvLength
            dpP1.X = (FBicep / 2) + (FBicep / 4)
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap5)

            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength
            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow

            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength
            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow

            ' Every line and arc added from here until the label is drawn lands on layer 119.
            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)

            ' The back arc from the underarm through a control point 0.25 inside it gives `BCap1`.
            ' `Cap2` is then set from `Cap1` toward `Cap3` by the remaining back lower-arm length,
            ' so 4 − 1.5 puts it 2.5 from `Cap1`.
            dpP1.X = BUArmPt.X + 0.25
            dpP1.Y = BUArmPt.Y 'Back Top Armsyce Point
            BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)
            Locate(Cap1, Cap3, gdBLowerArmLength - BCap1, Cap2)

            ' The underarm point, `Cap1` and `Cap2` are each passed to `LinePt` with their own
            ' distance from the cap top and the same −10°. The front below uses +13°.
            DartPoint.X = 0
            DartPoint.Y = SlvLength
            dAngle = DEG2RAD(10)
            LegLength = LINELENGTH(BUArmPt, DartPoint)
            LinePt(DartPoint, BUArmPt, LegLength, -dAngle, BUArmPt)
            LegLength = LINELENGTH(Cap1, DartPoint)
            LinePt(DartPoint, Cap1, LegLength, -dAngle, Cap1)
            LegLength = LINELENGTH(Cap2, DartPoint)
            LinePt(DartPoint, Cap2, LegLength, -dAngle, Cap2)
            ' After the rotation, `Cap2` is placed again on the arc through the three points at
            ' the back lower-arm length, so the notch keeps its cap distance.
            LocatePtArc(BUArmPt, Cap1, Cap2, gdBLowerArmLength, Cap2)


            ' The back notch is a circle and the front notch (`Cap6`) is a rectangle. That pairing
            ' is also used in `SplitSleeve` and `RuffleSleeve`.
            FilledCircleMarking(Cap2)

            AddArcBP(BUArmPt, Cap1, Cap2)

            Dim dXOffset As Double
            Dim yOffset As Double

            ' This offset shifts the bodice back points so that the bodice mid-armhole point lands
            ' exactly on `Cap2`.
            dXOffset = Cap2.X - gdpBMidArm.X
            yOffset = Cap2.Y - gdpBMidArm.Y

            ' dart back side
            DartPoint.X = Cap2.X
            ' The pivot is now `Cap2`. The angle comes from `CalcAngle` using the shifted back
            ' shoulder and a point 0.25 above the cap top, and every back bodice point below is
            ' rotated by it about `Cap2`.
            DartPoint.Y = Cap2.Y
            dpP1.X = gdpBShldPt.X + dXOffset
            dpP1.Y = gdpBShldPt.Y + yOffset
            dpP2.X = 0
            dpP2.Y = SlvLength + 0.25
            dAngle = CalcAngle(Cap2, dpP1, dpP2)
            dpTemp.X = gdpBShldPt.X + dXOffset
            dpTemp.Y = gdpBShldPt.Y + yOffset
            LegLength = LINELENGTH(DartPoint, dpTemp)
            ' `dpTemp` holds the rotated back shoulder. It is kept for placing `RaglanPt` further
            ' down.
            LinePt(DartPoint, dpTemp, LegLength, dAngle, dpTemp)

            Dim BNeckPt As Point2d
            Dim BMidNeck As Point2d
            Dim BMidChest As Point2d

            BNeckPt.X = gdpBNeckPt.X + dXOffset
            BNeckPt.Y = gdpBNeckPt.Y + yOffset
            LegLength = LINELENGTH(DartPoint, BNeckPt)
            LinePt(DartPoint, BNeckPt, LegLength, dAngle, BNeckPt)

            BMidNeck.X = gdpRaglanBMidNeck.X + dXOffset
            BMidNeck.Y = gdpRaglanBMidNeck.Y + yOffset
            LegLength = LINELENGTH(DartPoint, BMidNeck)
            LinePt(DartPoint, BMidNeck, LegLength, dAngle, BMidNeck)

            BMidChest.X = gdpBMidChest.X + dXOffset
            BMidChest.Y = gdpBMidChest.Y + yOffset
            LegLength = LINELENGTH(DartPoint, BMidChest)
            LinePt(DartPoint, BMidChest, LegLength, dAngle, BMidChest)

            ' The neck points take the full bicep shift but mid-chest takes only half, while
            ' `Cap2` stays put, so the chest curve eases between the shifted and unshifted ends.
            BNeckPt.X += CenterBicep
            BMidNeck.X += CenterBicep
            BMidChest.X += (CenterBicep / 2)

            ' This mirrors the back: the arc from `Cap4` to the front underarm gives `FCap3`, and
            ' `Cap6` is set along `Cap4` to `Cap5` by the rest of the front lower-arm length.
            dpP1.X = FUarmPt.X - 0.25
            dpP1.Y = FUarmPt.Y
            FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)
            Locate(Cap4, Cap5, gdFLowerArmLength - FCap3, Cap6)

            DartPoint.X = 0
            DartPoint.Y = SlvLength
            dAngle = DEG2RAD(13)
            LegLength = LINELENGTH(FUarmPt, DartPoint)
            LinePt(DartPoint, FUarmPt, LegLength, dAngle, FUarmPt)
            LegLength = LINELENGTH(Cap4, DartPoint)
            LinePt(DartPoint, Cap4, LegLength, dAngle, Cap4)
            LegLength = LINELENGTH(Cap6, DartPoint)
            LinePt(DartPoint, Cap6, LegLength, dAngle, Cap6)
            LocatePtArc(FUarmPt, Cap4, Cap6, gdFLowerArmLength, Cap6)

            FilledRectangleMarking(Cap6)

            AddArcBP(FUarmPt, Cap4, Cap6)

            ' This shifts the front bodice points so that `gdpFMidArm` lands on `Cap6`. The guide
            ' point for the angle sits 1.25 above the cap top, where the back used 0.25.
            dXOffset = Cap6.X - gdpFMidArm.X
            yOffset = Cap6.Y - gdpFMidArm.Y

            ' dart front side
            DartPoint.X = Cap6.X
            DartPoint.Y = Cap6.Y
            dpP1.X = gdpFShldPt.X + dXOffset
            dpP1.Y = gdpFShldPt.Y + yOffset
            dpP2.X = 0
            dpP2.Y = SlvLength + 1.25
            dAngle = CalcAngle(Cap6, dpP1, dpP2)

            Dim FShldPt As Point2d
            FShldPt.X = gdpFShldPt.X + dXOffset
            FShldPt.Y = gdpFShldPt.Y + yOffset

            LegLength = LINELENGTH(DartPoint, FShldPt)
            LinePt(DartPoint, FShldPt, LegLength, dAngle, FShldPt)

            Dim FNeckPt As Point2d
            FNeckPt.X = gdpFNeckPt.X + dXOffset
            FNeckPt.Y = gdpFNeckPt.Y + yOffset
            LegLength = LINELENGTH(DartPoint, FNeckPt)
            LinePt(DartPoint, FNeckPt, LegLength, dAngle, FNeckPt)

            Dim FMidNeck As Point2d
            FMidNeck.X = gdpRaglanFMidNeck.X + dXOffset
            FMidNeck.Y = gdpRaglanFMidNeck.Y + yOffset
            LegLength = LINELENGTH(DartPoint, FMidNeck)
            LinePt(DartPoint, FMidNeck, LegLength, dAngle, FMidNeck)

            Dim FMidChest As Point2d
            FMidChest.X = gdpFMidChest.X + dXOffset
            FMidChest.Y = gdpFMidChest.Y + yOffset
            LegLength = LINELENGTH(DartPoint, FMidChest)
            LinePt(DartPoint, FMidChest, LegLength, dAngle, FMidChest)

            FNeckPt.X += CenterBicep
            FMidNeck.X += CenterBicep
            FMidChest.X += (CenterBicep / 2)
            FNeckPt.Y = FNeckPt.Y
            ' The totals are added with +=, so calling this routine again keeps growing
            ' `gdFNeckLength` and `gdBNeckLength`.
            AddLineBP(FNeckPt, FMidNeck)
            gdFNeckLength += LINELENGTH(FNeckPt, FMidNeck)
            AddArcBP(FMidNeck, FMidChest, Cap6)

            Dim RaglanPt As Point2d


            ' `RaglanPt` is set half the x gap inward from the front shoulder at its height. With
            ' the front at 3 and the back at −1, the gap is 4, so x = 3 − 2 = 1.
            FShldPt.X += CenterBicep
            dpTemp.X += CenterBicep
            LegLength = Math.Abs(FShldPt.X - dpTemp.X) / 2
            RaglanPt.X = FShldPt.X - LegLength
            RaglanPt.Y = FShldPt.Y

            Dim BasePt As Point2d
            ' `BasePt` and the back neck placement use `RaglanPt` before it is lowered. The back
            ' neck point is placed from `RaglanPt` at the front raglan-to-neck length, so both
            ' neck edges start the same distance from it.
            LocateMid(FNeckPt, RaglanPt, BasePt)
            LegLength = LINELENGTH(RaglanPt, FNeckPt)
            Locate(RaglanPt, BNeckPt, LegLength, BNeckPt)

            Dim RaglanMid As Point2d
            LocateMid(BNeckPt, RaglanPt, RaglanMid)

            AddLineBP(FNeckPt, BasePt)
            ' `RaglanPt` is dropped 2 below shoulder level only after the midpoints are fixed.
            ' Both raglan arcs end there and share the control point 0.25 above it.
            RaglanPt.Y = FShldPt.Y - 2
            dpP1.X = RaglanPt.X
            dpP1.Y = RaglanPt.Y + 0.25
            AddArcBP(BasePt, dpP1, RaglanPt)  ' add the front and back raglan lines
            AddLineBP(BNeckPt, RaglanMid)
            AddArcBP(RaglanMid, dpP1, RaglanPt)  ' add the front and back raglan lines


            AddLineBP(BNeckPt, BMidNeck)
            gdBNeckLength += LINELENGTH(BNeckPt, BMidNeck)
            AddArcBP(BMidNeck, BMidChest, Cap2)

            ' The sleeve treatment is drawn with no x offset, using the rotated underarm points.
            XOffset = 0
            DrawSleeveTreatment(SlvLength, FUarmPt, BUArmPt, XOffset)

            dpP0.X = 0
            dpP0.Y = SlvLength - 3
            dpP1.X = 0
            dpP1.Y = SlvLength - 8
            ' The bias grainline runs down the centre line from 3 to 8 below the cap top.
            DrawBiasGrainline(dpP0, dpP1, -gd45Angle)

            dpP0.X = FShldPt.X + 1
            dpP0.Y = FShldPt.Y - 5
            gsPieceName = udtStyleText.SleeveStyle & " Sleeve"
            DrawText(dpP0, 119)

            ' Seam allowance is added only when the `SeamAll` setting is positive. The same test
            ' is used in all four routines.
            If udtSetting.SeamAll > 0 Then
                AddSeams(119, colSleeve, True)
            End If

            'lower sleeve if detachable
            If udtStyle.SleeveDetachable Then
                dpP0.X = -1
                dpP0.Y = FWristPt.Y + 4
                gsPieceName = udtStyleText.SleeveStyle & " Lower Sleeve"
                DrawText(dpP0, 126)
                If udtSetting.SeamAll > 0 Then
                    AddSeams(126, colSleeveShort, True)
                End If
                dpP0.X = 0
                dpP0.Y = -5
                SeparatePieces(126, dpP0)
            End If

            ' The cap differences are cleared. The sleeve length and underarm width are stored for
            ' later routines; the existing comment says they place patch pockets.
            gdCapDiff = 0
            gdBCapDiff = 0

            gdSleeveSloperYOffset = SlvLength
            gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt) 'this is to move the patch pockets up and to the side

        Catch ex As Exception
            ' Errors are reported under this routine's name and are not rethrown.
            Dim ProcName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try

    End Sub
#End Region


    ''' <summary>
    ''' Drafts a two-piece sleeve. The back panel goes on layer 119 and the front on layer 120, with
    ''' a split line from the back cap notch `BCapPt` to the wrist point `P0` that is drawn on both
    ''' layers.
    ''' </summary>
    Friend Sub SplitSleeve()

        Try

            ' Here `GetSleeveCapline` supplies the cap lines and the height ratio instead of the
            ' fixed formula, and `SlvLength` below leaves out the shoulder height.
            GetSleeveCapline(FCapline, BCapline, CapHeight)


            Cap = ((BCapline + FCapline) / 2 * CapHeight) + udtSetting.SleeveCapHeight 'cap height

            BBicep = Math.Sqrt((BCapline ^ 2) - (Cap ^ 2)) ' back bicep
            FBicep = Math.Sqrt((FCapline ^ 2) - (Cap ^ 2)) 'front bicep

            Bicep = BBicep + FBicep 'total bicep

            If Bicep > udtMeas.Bicep Then
                Elbow = udtMeas.Bicep - 0.125
            Else
                Elbow = Bicep - 0.25      'circumference of the elbow
            End If

            FElbow = udtSetting.SleeveElbowCir / 2 'front elbow
            BElbow = udtSetting.SleeveElbowCir / 2 'back elbow

            SlvLength = Cap + udtSetting.SleeveLength 'sleeve length
            UArmLength = udtSetting.SleeveLength

            CenterBicep = -(BBicep - (Bicep / 2))
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth 'shoulder to elbow length

            ' The half wrist is half the hem circumference, limited to half the bicep. With a
            ' bicep of 12.7, a hem of 10 gives 5 and a hem of 14 gives 6.35.
            If Bicep > udtSetting.SleeveHemCir Then
                dHalfWrist = udtSetting.SleeveHemCir / 2
            Else
                dHalfWrist = Bicep / 2
            End If

            dpP0.X = -(BBicep - (BBicep / 8))
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = SlvLength
            Distance = BBicep / 8
            Locate(dpP0, dpP1, Distance, Cap1)

            PtA.X = -(BBicep - (BBicep / 2))
            PtA.Y = UArmLength
            PtB.X = -(Elbow / 4)
            PtB.Y = ShldElbow
            PtC.X = -(Bicep / 8)
            PtC.Y = SlvLength
            PtD.X = -(BBicep - (BBicep / 8))
            PtD.Y = UArmLength
            FindInt(PtA, PtB, PtC, PtD, Cap2)
            Locate(Cap2, PtA, -0.25, Cap2)

            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - (BBicep / 8))
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap3)

            dpP0.X = (FBicep / 2) + (FBicep / 4)
            dpP0.Y = UArmLength
            dpP1.X = Bicep / 8
            dpP1.Y = SlvLength
            Distance = FBicep / 4
            Locate(dpP0, dpP1, Distance, Cap4)

            dpP0.X = Bicep / 8
            dpP0.Y = SlvLength
            dpP1.X = (FBicep / 2) + (FBicep / 4)
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap5)

            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength
            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow

            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength
            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow

            GetWristPts(SlvLength, 0, BWristPt, FWristPt, 0)

            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)

            ' `BCapPt` is set from `Cap1` toward a point 0.23 right of `Cap2` so that `BCap1` +
            ' `BCap2` equals `gdBArmBot`. With 5 and 2 it sits 3 from `Cap1`.
            dpP1.X = -(BBicep - 0.25)
            dpP1.Y = SlvLength - Cap
            AddArcBP(BUArmPt, dpP1, Cap1)
            BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)

            Dim BCapPt As Point2d

            dpP0.X = Cap2.X + 0.23
            dpP0.Y = Cap2.Y
            Locate(Cap1, dpP0, gdBArmBot - BCap1, BCapPt)

            AddLineBP(Cap1, BCapPt)
            BCap2 = LINELENGTH(Cap1, BCapPt)

            ' The ease and notch markings are left off when `ArmholeType` is 3.
            If udtStyle.ArmholeType <> 3 Then ' not diego type armhole (dart method )
                Locate(Cap1, Cap3, 1.5, dpEasePt)
                EaseCircleMarking(dpEasePt)
                FilledCircleMarking(BCapPt)
            End If

            AddLineBP(BUArmPt, BWristPt)
            ' `P0` lies 2/3 of the half wrist along the wrist from the back, then 0.5 further
            ' left. It is the wrist end of the split line.
            Locate(BWristPt, FWristPt, dHalfWrist * 2 / 3, P0)
            P0.X = P0.X - 0.5

            AddLineBP(BWristPt, P0)
            AddLineBP(BCapPt, P0)

            dpP0.X = BWristPt.X + 0.5
            dpP0.Y = BUArmPt.Y
            dpP1.X = dpP0.X
            dpP1.Y = BWristPt.Y + 2
            DrawGrainline(dpP0, dpP1)

            ' Everything from here to the notch is drawn as the front panel on layer 120.
            gActiveCAD.SetLayer(-1, 120)
            gActiveCAD.SetColor(-1, colUSleeve)

            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = -0.25
            dpP1.Y = SlvLength
            AddArcBP(dpP0, dpP1, BCapPt)
            BCap3 = LENGTHOFARC(dpP0, dpP1, BCapPt)

            ' The back cap length adds `BCap1` and `BCap2` from the back panel to `BCap3` from the
            ' front panel, because the split cuts the back cap in two.
            gdBCapLength = BCap1 + BCap2 + BCap3

            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0.25
            dpP1.Y = SlvLength
            AddArcBP(dpP0, dpP1, Cap5)
            FCap1 = LENGTHOFARC(dpP0, dpP1, Cap5)
            AddLineBP(Cap4, Cap5)
            FCap2 = LINELENGTH(Cap4, Cap5)

            dpP1.X = FBicep - 0.25
            dpP1.Y = UArmLength
            AddArcBP(Cap4, dpP1, FUarmPt)
            FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)

            ' The front cap is the arc from the top to `Cap5`, the straight line from `Cap5` to
            ' `Cap4`, and the arc from `Cap4` to the underarm.
            gdFCapLength = FCap1 + FCap2 + FCap3

            If udtStyle.ArmholeType <> 3 Then ' not diego type armhole (dart method )
                EaseCircleMarking(Cap4)
                ' The front notch is set `gdFArmBot` − `FCap3` from `Cap4` toward `Cap5`.
                Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
                FilledRectangleMarking(dpP1)
            End If

            AddLineBP(FUarmPt, FWristPt)
            AddLineBP(P0, FWristPt)
            ' This repeats the split line from the back panel so that the front panel's outline on
            ' layer 120 is closed too.
            AddLineBP(BCapPt, P0)


            dpP0.X = 1
            dpP0.Y = BWristPt.Y + 1
            dpP1.X = 1
            dpP1.Y = SlvLength - 2
            DrawGrainline(dpP0, dpP1)

            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0
            dpP1.Y = SlvLength - 0.25
            DrawNotch(dpP0, dpP1)

            dpP0.X = -1
            dpP0.Y = SlvLength - 3
            gsPieceName = "Sleeve Front"
            DrawText(dpP0, 120)
            dpP0.X = Cap1.X
            dpP0.Y = Cap2.Y - 5
            gsPieceName = "Sleeve Back"
            DrawText(dpP0, 119)

            ' `CalcSleeveCapDiff` is given the final underarm points and the sleeve length to fill
            ' `CapDiff`.
            CalcSleeveCapDiff(FUarmPt, BUArmPt, SlvLength, CapDiff)

            If udtSetting.SeamAll > 0 Then
                AddSeams(119, colSleeve, True)
            End If

            If udtSetting.SeamAll > 0 Then
                AddSeams(120, colUSleeve, True)
            End If

            ' Only the back panel's layer is moved, 3 to the left, and the front stays in place.
            dpP0.X = -3
            dpP0.Y = 0
            SeparatePieces(119, dpP0)

        Catch ex As Exception
            Dim ProcName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try

    End Sub


    ''' <summary>
    ''' Draws the ruffle strip: 2.5 times the sum of the armhole top lengths long, with edges 3
    ''' above and below its centre line and curved ends. For example, tops of 4 and 4 give a length
    ''' of 20 and a `scHt` of 5, so the straight edges run from x = 5 to x = 15.
    ''' </summary>
    Friend Sub RuffleSleeve()
        'My rough sketch for sleeve

        Dim dLength As Double
        Dim dHeight As Double
        Dim scHt As Double
        Try


            gActiveCAD.SetLayer(-1, 120)
            gActiveCAD.SetColor(-1, colUSleeve)
            dLength = (gdBArmTop + gdFArmTop) * 2.5
            dHeight = 3
            scHt = dLength / 4
            dpP0.X = 0
            dpP0.Y = 0
            dpP1.X = dLength
            dpP1.Y = 0
            ' The markings run along the centre line with the back circle at x = 0 and the front
            ' rectangle at the far end.
            DrawMarkings(dpP0, dpP1)
            FilledCircleMarking(dpP0)
            FilledRectangleMarking(dpP1)

            dpP0.X = dLength / 2
            dpP0.Y = dHeight
            dpP1.X = dLength / 2
            dpP1.Y = dHeight - 0.25
            DrawNotch(dpP0, dpP1)

            dpP0.X = dLength / 2
            dpP0.Y = -dHeight
            dpP1.X = dLength / 2
            dpP1.Y = -(dHeight - 0.25)
            DrawNotch(dpP0, dpP1)

            dpP0.X = scHt 'left end
            dpP0.Y = dHeight
            dpP1.X = dLength - scHt
            dpP1.Y = dHeight
            AddLineBP(dpP0, dpP1)

            dpP0.X = scHt 'left end
            dpP0.Y = -dHeight
            dpP1.X = dLength - scHt
            dpP1.Y = -dHeight
            AddLineBP(dpP0, dpP1)


            ' Each end curves from the centre-line tip to the start of a straight edge, with a
            ' control point 0.25 short of that start.
            dpP0.X = 0 'left corner
            dpP0.Y = 0
            dpP1.X = scHt - 0.25
            dpP1.Y = dHeight
            dpP2.X = scHt
            dpP2.Y = dHeight
            AddArcBP(dpP0, dpP1, dpP2)

            dpP0.X = dLength 'right corner
            dpP0.Y = 0
            dpP1.X = dLength - (scHt - 0.25)
            dpP1.Y = dHeight
            dpP2.X = dLength - scHt
            dpP2.Y = dHeight
            AddArcBP(dpP0, dpP1, dpP2)

            dpP0.X = 0 'left corner
            dpP0.Y = 0
            dpP1.X = scHt - 0.25
            dpP1.Y = -dHeight
            dpP2.X = scHt
            dpP2.Y = -dHeight
            AddArcBP(dpP0, dpP1, dpP2)

            dpP0.X = dLength 'right corner
            dpP0.Y = 0
            dpP1.X = dLength - (scHt - 0.25)
            dpP1.Y = -dHeight
            dpP2.X = dLength - scHt
            dpP2.Y = -dHeight
            AddArcBP(dpP0, dpP1, dpP2)

            If udtSetting.SeamAll > 0 Then
                AddSeams(120, colUSleeve, True)
            End If

            dpP0.X = dLength / 2
            dpP0.Y = dHeight / 2
            gsPieceName = udtStyleText.SleeveStyle & " Sleeve"
            DrawText(dpP0, 120)

            dpP0.X = 5
            dpP0.Y = 4
            SeparatePieces(120, dpP0)
            ' The bound armhole facing is drafted unless `giGarmentType` is 14.
            If giGarmentType <> 14 Then
                BoundArmholeFacing()
            End If

        Catch ex As Exception
            Dim ProcName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try


    End Sub
    ''' <summary>
    ''' Draws the flange as a plain 6-high rectangle exactly as long as the two armhole tops
    ''' combined, with the markings along its middle at a height of 3.
    ''' </summary>
    Friend Sub ShortFlangeSleeve()
        'My rough sketch for sleeve

        Dim dLength As Double
        Dim dHeight As Double
        Dim scHt As Double
        Try


            gActiveCAD.SetLayer(-1, 120)
            gActiveCAD.SetColor(-1, colUSleeve)
            dLength = gdBArmTop + gdFArmTop
            dHeight = 6
            dpP0.X = 0
            dpP0.Y = dHeight / 2
            dpP1.X = dLength
            dpP1.Y = dHeight / 2
            DrawMarkings(dpP0, dpP1)
            FilledCircleMarking(dpP0)
            FilledRectangleMarking(dpP1)

            dpP0.X = 0 'left end
            dpP0.Y = dHeight
            dpP1.X = 0
            dpP1.Y = 0
            AddLineBP(dpP0, dpP1)

            dpP0.X = dLength 'right end
            dpP0.Y = dHeight
            dpP1.X = dLength
            dpP1.Y = 0
            AddLineBP(dpP0, dpP1)

            dpP0.X = dLength / 2
            dpP0.Y = 0
            dpP1.X = dLength / 2
            dpP1.Y = 0.25
            DrawNotch(dpP0, dpP1)
            dpP0.X = dLength / 2
            dpP0.Y = dHeight
            dpP1.X = dLength / 2
            dpP1.Y = dHeight - 0.25
            DrawNotch(dpP0, dpP1)

            ' `scHt` is never assigned in this routine, so it is 0 and the top and bottom edges
            ' span the full length from corner to corner.
            dpP0.X = scHt
            dpP0.Y = 0
            dpP1.X = dLength - scHt
            dpP1.Y = 0
            AddLineBP(dpP0, dpP1)

            dpP0.X = scHt
            dpP0.Y = dHeight
            dpP1.X = dLength - scHt
            dpP1.Y = dHeight
            AddLineBP(dpP0, dpP1)

            If udtSetting.SeamAll > 0 Then
                AddSeams(120, colUSleeve, 0)

            End If

            dpP0.X = dLength / 2
            dpP0.Y = 2
            gsPieceName = udtStyleText.SleeveStyle & " Sleeve"
            DrawText(dpP0, 120)

            dpP0.X = 5
            dpP0.Y = 0
            SeparatePieces(120, dpP0)

            ' Unlike the ruffle, the flange always drafts the bound armhole facing.
            BoundArmholeFacing()

        Catch ex As Exception
            Dim ProcName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try


    End Sub


End Module
