''' <summary>
''' These drafting routines share the module-level points and sizes. Each front routine draws on
''' layer 100, then calls its back routine on layer 104. The back routines also use values the front
''' leaves behind.
''' </summary>
Module modTankiniStyles

    Dim NeckPt As Point2d
    Dim ShoulderPt As Point2d
    Dim ArmscyeTop As Point2d
    Dim CfWaistPt As Point2d
    Dim CbWaistPt As Point2d
    Dim CfNeckPt As Point2d
    Dim CbNeckPt As Point2d
    Dim FSideWaist As Point2d
    Dim BSideWaist As Point2d
    Dim LegLength As Double
    Dim FArmDepth As Point2d
    Dim BArmDepth As Point2d
    Dim P0 As Point2d
    Dim P1 As Point2d
    Dim P2 As Point2d
    Dim P3 As Point2d
    Dim dpP0 As Point2d
    Dim dpP1 As Point2d
    Dim dpP2 As Point2d
    Dim FHip As Double
    Dim BHip As Double
    Dim FWaist As Double
    Dim BWaist As Double
    Dim FChest As Double
    Dim BChest As Double
    Dim FSw As Double
    Dim Depth As Double
    Dim Cb As Double
    Dim bReturnVal As Boolean = False
    Dim HemAllowance As Double = 0

    Friend Sub TankiniTankFront()

        Try

            ' The front piece lives on layer 100. AddSeams and SeparatePieces must be given the
            ' same layer number, or they act on nothing.
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            GetSwimwearChest(FChest, BChest)
            GetSwimwearWaist(FWaist, BWaist)

            CalcNeckline()
            CalcNeckShoulderPoints()

            'the depth is at 44% of the bustline
            Depth = udtMeas.Cb * 0.44

            'CF Neck Point
            'the Cf is the garment length measuements
            CfNeckPt.X = 0
            CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth

            'CF Waist Point
            CfWaistPt.X = 0
            CfWaistPt.Y = 0

            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FWaist
            dpP1.Y = 0

            'FRONT WAIST POINT
            Locate(dpP0, dpP1, 1, FArmDepth)

            'Side waist point
            FSideWaist.X = -FWaist
            FSideWaist.Y = 0

            'set the hem allowance to the seam allowance
            HemAllowance = udtSetting.SeamAll

            'Neck Point
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            'Shoulder Points
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            'at center between the neck and shoulder points
            LocateMid(NeckPt, ShoulderPt, P0)

            'transfer 1/2 width from the center of strap to edge of both the Neck and Shoulder
            Locate(P0, NeckPt, udtSetting.StrapWidth / 2, NeckPt)
            Locate(P0, ShoulderPt, udtSetting.StrapWidth / 2, ShoulderPt)

            DrawCF(CfNeckPt, CfWaistPt)
            ' Last returns the entity drawn most recently, so this must come straight after
            ' DrawCF. Any drawing in between would put the mirror-line data on the wrong entity.
            bReturnVal = gActiveCAD.Last(glEHandle0)
            SetMirrorLineXData(glEHandle0)

            If udtSetting.SeamAll > 0 Then
                dpP1.X = CfNeckPt.X
                dpP1.Y = CfNeckPt.Y + udtSetting.SeamAll
                DrawMarkings(CfNeckPt, dpP1)
            End If

            'the neck legh
            'start off by creating the curve at the Neckline
            '0 point is the under arm arc
            dpP0.X = 0
            dpP0.Y = CfNeckPt.Y
            '1 point is the Cf point
            dpP1.X = -0.25
            dpP1.Y = CfNeckPt.Y
            '2 is the top of the neck curve
            dpP2.X = NeckPt.X + 0.6875 + udtSetting.FNeckWidth
            dpP2.Y = CfNeckPt.Y + 1.8125 + udtSetting.FNeckHeight

            'draw the arc
            AddArcBP(dpP2, dpP1, dpP0)
            LegLength = LENGTHOFARC(dpP0, dpP1, dpP2)

            'draw a line from the neck to the top of curve
            dpP1.X = NeckPt.X + 0.6875 + udtSetting.FNeckWidth
            dpP1.Y = CfNeckPt.Y + 1.8125 + udtSetting.FNeckHeight
            AddLineBP(NeckPt, dpP1)

            'this should be the length of the legs on the back neck
            gdFNeckLength = LINELENGTH(NeckPt, dpP1)
            ' The front neck length is the arc plus the straight run up to the neck point.
            gdFNeckLength = gdFNeckLength + LegLength

            'draw line from the neck to the shoulder
            AddLineBP(NeckPt, ShoulderPt)

            'locate the top of the armscye
            'the depth of armscye should be 4"
            Locate(ShoulderPt, NeckPt, (ShoulderPt.Y - FArmDepth.Y) / 2, P0)
            LinePt(ShoulderPt, P0, (ShoulderPt.Y - FArmDepth.Y) / 2, -gdRAngle, ArmscyeTop)

            'set the additio for the armscybe and strap width
            '.25 for the sew allowance
            ArmscyeTop.X = ShoulderPt.X + 0.25 + udtSetting.FChestWidth
            ArmscyeTop.Y = ArmscyeTop.Y + udtSetting.FChestLevel

            AddLineBP(ShoulderPt, ArmscyeTop)
            gdFArmTop = LINELENGTH(ShoulderPt, ArmscyeTop)

            'draw the bottom of the armscye
            dpP1.X = ArmscyeTop.X
            dpP1.Y = ArmscyeTop.Y - 0.25

            AddArcBP(ArmscyeTop, dpP1, FArmDepth)
            gdFArmBot = LENGTHOFARC(ArmscyeTop, dpP1, FArmDepth)
            gdFArmLength = gdFArmTop + gdFArmBot

            'set the strap width
            gdFShLth = udtSetting.StrapWidth

            'draw line from the under arm to the waist
            AddLineBP(FArmDepth, FSideWaist)

            'draw the bottom of the garment
            dpP0.X = 0
            dpP0.Y = 0

            AddLineBP(dpP0, FSideWaist)
            gdUFWaistLength = LINELENGTH(dpP0, FSideWaist)

            ' The grain marker sits 3 above the waist and runs from 1 in from the side to 1 from
            ' CF.
            dpP0.X = FSideWaist.X + 1
            dpP0.Y = FSideWaist.Y + 3
            dpP1.X = -1
            dpP1.Y = FSideWaist.Y + 3

            DrawDOGS(dpP0, dpP1)

            dpP0.X = FSideWaist.X / 2
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            ' With a zero allowance, no seam lines are added.
            If udtSetting.SeamAll > 0 Then
                AddSeams(100, colUFront, True)
            End If

            'set the start point for the separate pieces command
            dpP0.X = 0
            dpP0.Y = 3
            SeparatePieces(100, dpP0)

            'draw the back
            TankiniTankBack()

        Catch ex As Exception
            Dim currentMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(currentMethodName, ex)

        End Try
    End Sub

    Friend Sub TankiniTankBack()

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        GetSwimwearChest(FChest, BChest)
        GetSwimwearWaist(FWaist, BWaist)

        'this equals the garment measurement minus the sew allowance
        Cb = udtMeas.Cb - 1.5

        'the depth is at 44% of the bustline
        Depth = udtMeas.Cb * 0.44

        ' The back is drafted to the left, with CB at X = -gdBodyWidth. For example, gdBodyWidth
        ' 10 and BChest 8 put the side at X = -2.
        dpP0.X = -(gdBodyWidth - BChest)
        dpP0.Y = Depth

        dpP1.X = -(gdBodyWidth - BChest)
        dpP1.Y = 0

        Locate(dpP0, dpP1, 1, BArmDepth)

        ' Moves the back underarm 0.5 further toward CB.
        BArmDepth.X = BArmDepth.X - 0.5

        'Neck Point
        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        'Shoulder Points
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        'at center between the neck and shoulder points
        LocateMid(NeckPt, ShoulderPt, P0)

        'transfer 1/2 width from the center of strap to edge of both the Neck and Shoulder
        Locate(P0, NeckPt, udtSetting.StrapWidth / 2, NeckPt)
        Locate(P0, ShoulderPt, udtSetting.StrapWidth / 2, ShoulderPt)

        'Back waist Point
        BSideWaist.X = -(gdBodyWidth - BWaist)
        BSideWaist.Y = 0

        'CB Neck Point
        CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = Cb - udtSetting.BNeckDepth

        'CB Waist Point
        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = 0

        'This is the internal lines or calcualtions
        'locate the top of the armscye
        'the depth of armscye should be 4"
        Locate(ShoulderPt, NeckPt, (ShoulderPt.Y - BArmDepth.Y) / 2, ArmscyeTop)
        LinePt(ShoulderPt, ArmscyeTop, (ShoulderPt.Y - BArmDepth.Y) / 2, gdRAngle, ArmscyeTop)

        ArmscyeTop.X = ShoulderPt.X - 0.25 + udtSetting.BChestWidth
        ' This is the midpoint between the shoulder and the underarm heights plus BChestLevel. For
        ' example, shoulder Y 20 and underarm Y 8 give 14.
        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel

        'the neck legh
        'start off by creating the curve at the Neckline
        '1 point is the Cb point
        dpP1.X = CbNeckPt.X + 0.25
        dpP1.Y = CbNeckPt.Y
        '2 is the top of the neck curve
        dpP2.X = NeckPt.X - 0.6875 + udtSetting.BNeckWidth
        dpP2.Y = CbNeckPt.Y + 1.8125 + udtSetting.BNeckHeight

        'draw the arc
        AddArcBP(dpP2, dpP1, CbNeckPt)

        LegLength = LENGTHOFARC(CbNeckPt, dpP1, dpP2)

        'draw a line from the neck to the top of curve
        dpP0.X = NeckPt.X - 0.6875 + udtSetting.BNeckWidth
        dpP0.Y = CbNeckPt.Y + 1.8125 + udtSetting.BNeckHeight
        AddLineBP(dpP0, NeckPt)


        gdBNeckLength = LegLength + LINELENGTH(dpP0, NeckPt)

        'draw the center line
        DrawCB(CbNeckPt, CbWaistPt)

        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)

        If udtSetting.SeamAll > 0 Then
            dpP1.X = CbNeckPt.X
            dpP1.Y = CbNeckPt.Y + udtSetting.SeamAll
            DrawCB(CbNeckPt, dpP1)
            dpP1.X = CbWaistPt.X
            dpP1.Y = CbWaistPt.Y - udtSetting.SeamAll
            DrawCB(CbWaistPt, dpP1)
        End If

        'draw line from the neck to the shoulder
        AddLineBP(NeckPt, ShoulderPt)

        'draw line from the shoulder to the top of the armscye
        AddLineBP(ShoulderPt, ArmscyeTop)
        gdBArmTop = LINELENGTH(ShoulderPt, ArmscyeTop)

        'draw the bottom of the armscye
        dpP1.X = ArmscyeTop.X
        dpP1.Y = ArmscyeTop.Y - 0.25
        AddArcBP(ArmscyeTop, dpP1, BArmDepth)
        gdBArmBot = LENGTHOFARC(ArmscyeTop, dpP1, BArmDepth)
        gdBArmLength = gdBArmTop + gdBArmBot

        'draw line from the under arm to the waist
        AddLineBP(BArmDepth, BSideWaist)

        'draw the bottom of the garment
        dpP0.X = -gdBodyWidth
        dpP0.Y = 0
        AddLineBP(dpP0, BSideWaist)
        gdUBWaistLength = LINELENGTH(dpP0, BSideWaist)

        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = BSideWaist.Y + 2
        dpP1.X = BSideWaist.X - 1
        dpP1.Y = BSideWaist.Y + 2

        DrawDOGS(dpP0, dpP1)

        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = BArmDepth.Y
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        If udtSetting.SeamAll > 0 Then
            AddSeams(104, colUBack, True)
        End If

        'set the start point for the separate pieces command
        GetSeparatePiecesBackOffset(dpP0)
        dpP0.Y = 3
        SeparatePieces(104, dpP0)

    End Sub

    Friend Sub TankiniHalterFront()

        Try

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            GetSwimwearChest(FChest, BChest)
            GetSwimwearWaist(FWaist, BWaist)

            'the depth is at 44% of the bustline
            Depth = udtMeas.Cb * 0.44

            'ok lets get to work
            'this is the top width of the front
            FSw = udtMeas.FWidth / 2

            dpP0.X = -FChest
            dpP0.Y = Depth

            dpP1.X = -FWaist
            dpP1.Y = 0

            'FRONT WAIST POINT
            Locate(dpP0, dpP1, 2, FArmDepth)

            'Side waist point
            FSideWaist.X = -FWaist
            FSideWaist.Y = 0

            'cf neck
            'add the sew allowance to the top of the garment
            CfNeckPt.X = 0
            ' The CF top is 2 below the Cf length. The neck end sits 0.25 higher, at Cf - 1.75.
            CfNeckPt.Y = udtMeas.Cf - 2

            'CF Waist Point
            CfWaistPt.X = 0
            CfWaistPt.Y = 0

            DrawCF(CfWaistPt, CfNeckPt)
            bReturnVal = gActiveCAD.Last(glEHandle0)
            SetMirrorLineXData(glEHandle0)

            If udtSetting.SeamAll > 0 Then
                dpP1.X = CfNeckPt.X
                dpP1.Y = CfNeckPt.Y + udtSetting.SeamAll
                DrawCF(CfNeckPt, dpP1)

                dpP1.X = CfWaistPt.X
                dpP1.Y = CfWaistPt.Y - udtSetting.SeamAll
                DrawCF(CfWaistPt, dpP1)
            End If

            'create the neck
            dpP1.X = -0.25
            dpP1.Y = udtMeas.Cf - 2

            dpP2.X = -(FSw * 0.67)
            dpP2.Y = udtMeas.Cf - 1.75

            AddArcBP(CfNeckPt, dpP1, dpP2)
            gdFNeckLength = LENGTHOFARC(CfNeckPt, dpP1, dpP2)

            dpP0.X = -(FSw * 0.67)
            dpP0.Y = udtMeas.Cf - 1.75

            ' The control point is taken 0.25 from the underarm toward the neck end and pushed 0.1
            ' outward, which gives the armhole a slight curve.
            Locate(FArmDepth, dpP0, 0.25, dpP1)
            dpP1.X = dpP1.X + 0.1

            AddArcBP(dpP0, dpP1, FArmDepth)
            gdFArmLength = LENGTHOFARC(dpP0, dpP1, FArmDepth)

            'draw line from the under arm to the waist
            AddLineBP(FArmDepth, FSideWaist)

            ' TankiniHalterBack reads this length, so it has to be stored before the call to
            ' TankiniHalterBack below.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            dpP0.X = 0
            dpP0.Y = 0

            AddLineBP(dpP0, FSideWaist)
            gdUFWaistLength = LINELENGTH(dpP0, FSideWaist)

            dpP0.X = FSideWaist.X + 1
            dpP0.Y = FSideWaist.Y + 3
            dpP1.X = -1
            dpP1.Y = FSideWaist.Y + 3

            DrawDOGS(dpP0, dpP1)

            dpP0.X = FSideWaist.X / 2
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            If udtSetting.SeamAll > 0 Then
                AddSeams(100, colUFront, True)
            End If

            ' The back is drafted before the front is moved. The front then takes its own offset
            ' from GetSeparatePiecesFrontOffset.
            TankiniHalterBack()

            'handle dividing the pieces so you can see all of them
            GetSeparatePiecesFrontOffset(dpP0)
            dpP0.Y = 3
            SeparatePieces(100, dpP0)

            'draw the tie for the back
            dpP0.X = FChest + 3
            dpP0.Y = 0
            SeparatePieces(131, dpP0)

        Catch ex As Exception
            Dim currentMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(currentMethodName, ex)

        End Try
    End Sub

    Friend Sub TankiniHalterBack()

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        GetSwimwearChest(FChest, BChest)
        GetSwimwearWaist(FWaist, BWaist)

        'this equals the garment measurement minus the sew allowance
        Cb = udtMeas.Cb - 1.5

        'the depth is at 44% of the bustline
        Depth = udtMeas.Cb * 0.44

        'ok lets get to work
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        'Back waist Point
        BSideWaist.X = -(gdBodyWidth - BWaist)
        BSideWaist.Y = 0

        'locate the armdepth to the side waist to set the armscye length for both the front and back
        'this yeilds a good fit
        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

        'CB Neck Point
        CbNeckPt.X = -gdBodyWidth
        ' The halter back has no shoulder. Its top edge is one arc from 2 below the underarm down
        ' to CB.
        CbNeckPt.Y = BArmDepth.Y - 2

        'CB Waist Point
        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = 0

        'start off by creating the curve at the Neckline
        '1 point is the Cb point
        dpP1.X = -(gdBodyWidth - 0.25)
        dpP1.Y = CbNeckPt.Y
        'draw the arc
        AddArcBP(CbNeckPt, dpP1, BArmDepth)
        gdBNeckLength = LENGTHOFARC(CbNeckPt, dpP1, BArmDepth)

        'draw the center line
        DrawCB(CbNeckPt, CbWaistPt)

        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)

        If udtSetting.SeamAll > 0 Then
            dpP1.X = CbNeckPt.X
            dpP1.Y = CbNeckPt.Y + udtSetting.SeamAll
            DrawCB(CbNeckPt, dpP1)
            dpP1.X = CbWaistPt.X
            dpP1.Y = CbWaistPt.Y - udtSetting.SeamAll
            DrawCB(CbWaistPt, dpP1)
        End If

        'draw line from the under arm to the waist
        AddLineBP(BArmDepth, BSideWaist)

        'draw the bottom of the garment
        AddLineBP(BSideWaist, CbWaistPt)
        gdUBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)

        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = BSideWaist.Y + 1
        dpP1.X = BSideWaist.X - 1
        dpP1.Y = BSideWaist.Y + 1

        DrawDOGS(dpP0, dpP1)

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = 1
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        If udtSetting.SeamAll > 0 Then
            AddSeams(104, colUBack, True)
        End If

        'set the start point for the separate pieces command
        GetSeparatePiecesBackOffset(dpP0)
        dpP0.Y = 3
        SeparatePieces(104, dpP0)

    End Sub

    Friend Sub TankiniBandeauFront()

        Try

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            GetSwimwearChest(FChest, BChest)
            GetSwimwearWaist(FWaist, BWaist)

            'the depth is at 44% of the bustline
            Depth = udtMeas.Cb * 0.44

            ' Only the exact text "Bikini" takes this branch. Every other style keeps the side
            ' waist at Y = 0.
            If udtStyleText.UStyle = "Bikini" Then

                FArmDepth.X = -FChest
                FArmDepth.Y = Depth

                'Side waist point
                FSideWaist.X = -FWaist
                FSideWaist.Y = 0

                'locate the sidewaist upward based on the bust radius
                Locate(FArmDepth, FSideWaist, udtMeas.BustRadius - 0.5, FSideWaist)

            Else

                'this is the arm depth
                FArmDepth.X = -FChest
                FArmDepth.Y = Depth

                'Side waist point
                FSideWaist.X = -FWaist
                FSideWaist.Y = 0

            End If

            'draw the center front
            dpP0.X = 0
            ' The CF line runs past the hem and past the top edge by the seam allowance on each
            ' end.
            dpP0.Y = FSideWaist.Y - udtSetting.SeamAll
            dpP1.X = 0
            dpP1.Y = FArmDepth.Y + 2 + udtSetting.SeamAll
            DrawCF(dpP0, dpP1)

            bReturnVal = gActiveCAD.Last(glEHandle0)
            SetMirrorLineXData(glEHandle0)

            'draw the top of the armscye 
            dpP0.X = 0
            dpP0.Y = FArmDepth.Y + 2
            dpP1.X = -1
            dpP1.Y = FArmDepth.Y + 2

            AddArcBP(dpP0, dpP1, FArmDepth)
            gdFNeckLength = LENGTHOFARC(dpP0, dpP1, FArmDepth)

            'draw line from the under arm to the waist
            AddLineBP(FArmDepth, FSideWaist)
            ' TankiniBandeauBack reads this length for the bikini style, so it has to be stored
            ' before the back is drafted.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            'draw the bottom of the garment
            dpP0.X = 0
            dpP0.Y = FSideWaist.Y

            AddLineBP(dpP0, FSideWaist)
            gdUFWaistLength = LINELENGTH(dpP0, FSideWaist)

            dpP0.X = FSideWaist.X / 2
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            If udtSetting.SeamAll > 0 Then
                AddSeams(100, colUFront, True)
            End If

            TankiniBandeauBack()

            ' The straps are made only after both bandeau pieces exist.
            StraightStraps()

        Catch ex As Exception
            Dim currentMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(currentMethodName, ex)

        End Try
    End Sub

    Friend Sub TankiniBandeauBack()

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        GetSwimwearChest(FChest, BChest)
        GetSwimwearWaist(FWaist, BWaist)

        'this equals the garment measurement minus the sew allowance
        Cb = udtMeas.Cb - 1.5

        'the depth is at 44% of the bustline
        Depth = udtMeas.Cb * 0.44

        'ok lets get to work
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        'Back waist Point
        BSideWaist.X = -(gdBodyWidth - BWaist)
        BSideWaist.Y = 0

        'locate the armdepth to the side waist to set the armscye length for both the front and back
        'this yeilds a good fit
        Locate(BArmDepth, BSideWaist, 0.5, BArmDepth)

        'CB Neck Point
        If udtStyleText.UStyle = "Bikini" Then
            'the Cb is the A1 measuements minus the 1.5 sew allowance
            CbNeckPt.X = -gdBodyWidth
            CbNeckPt.Y = BArmDepth.Y - 1

            'Back waist Point
            BSideWaist.X = -(gdBodyWidth - BWaist)
            'locate the armdepth to the side waist to set the armscye length for both the front and back
            'this yeilds a good fit
            Locate(BArmDepth, BSideWaist, gdFSideseamLength, BSideWaist)
        Else
            'the Cb is the A1 measuements - the 1.5 sew allowance 

            CbNeckPt.X = -gdBodyWidth
            CbNeckPt.Y = BArmDepth.Y - 2

            'Back waist Point
            BSideWaist.X = -(gdBodyWidth - BWaist)
            BSideWaist.Y = 0
        End If

        'draw line from the under arm to the waist
        AddLineBP(BArmDepth, BSideWaist)

        'start off by creating the curve at the Neckline
        '1 point is the Cb point
        dpP1.X = CbNeckPt.X + 0.25
        dpP1.Y = CbNeckPt.Y

        'draw the arc
        AddArcBP(CbNeckPt, dpP1, BArmDepth)

        gdBNeckLength = LENGTHOFARC(CbNeckPt, dpP1, BArmDepth)

        'draw the center line
        dpP0.X = CbNeckPt.X
        dpP0.Y = CbNeckPt.Y + udtSetting.SeamAll

        dpP1.X = CbNeckPt.X
        ' The CB line follows the side waist Y, so with the bikini style it ends at the raised
        ' hem.
        dpP1.Y = BSideWaist.Y - udtSetting.SeamAll

        DrawCB(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)

        'draw the bottom of the garment
        dpP1.X = CbNeckPt.X
        dpP1.Y = BSideWaist.Y
        AddLineBP(dpP1, BSideWaist)
        gdUBWaistLength = LINELENGTH(dpP1, BSideWaist)

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = BSideWaist.Y + 1
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        If udtSetting.SeamAll > 0 Then
            AddSeams(104, colUBack, True)
        End If

        'set the start point for the separate pieces command
        GetSeparatePiecesBackOffset(dpP0)
        ' Unlike the other backs, Y is not forced to 3 here.
        SeparatePieces(104, dpP0)

        ' The back X offset is kept after the move, for use once this routine returns to
        ' TankiniBandeauFront.
        gdBackXOffset = dpP0.X

    End Sub

End Module
